Namespace Forms.Entity
Public Class frmEntity_List

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        Me.Text = Rules.Setting.Common.EntityDescription & " - Listini"

    End Sub

#Region "Form"
    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combos select their first entry when bound: start with no client and no category.
        btnClear_Click(btnClear, System.EventArgs.Empty)
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Dispose()
    End Sub
#End Region

#Region "Controls"
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' Client and category go as text; CStr of an unselected combo's Nothing gives an empty
            ' string.
            Dim dt As Data.Product.EntityForListDataTable = Rules.Entity.GetListForList( _
                txtCode.Text, txtDescription.Text, _
                CStr(cmbClient.SelectedValue), CStr(cmbCategory.SelectedValue))
            ' Sorted by code, so the prices of one product stay together.
            dt.DefaultView.Sort = dt.CodeColumn.Caption
            dgv.DataSource = dt.DefaultView
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
        ' Outside the Try, so the buttons and picture are refreshed even after a failed search.
        dgv_SelectionChanged(dgv, System.EventArgs.Empty)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtCode.Text = String.Empty
        txtDescription.Text = String.Empty
        ' Both combos are emptied, then the search reloads the list with empty code, description,
        ' client and category.
        cmbClient.SelectedValue = Nothing
        cmbCategory.SelectedValue = Nothing
        btnSearch_Click(btnSearch, System.EventArgs.Empty)
    End Sub

    Private Sub dgv_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv.SelectionChanged
        Try
            Dim row As Data.Product.EntityForListRow = SelectedRow()
            ' Each button is enabled only for a current row that has that file stored; the picture
            ' is cleared first, so a row without a photo shows none.
            btnPhoto.Enabled = row IsNot Nothing AndAlso Not row.IsFilePhotoBodyNull
            btnSheet.Enabled = row IsNot Nothing AndAlso Not row.IsFileSheetBodyNull
            picPhoto.Image = Nothing
            ' The photo is decoded from the stored bytes; bytes that are not an image throw and
            ' are shown as an error.
            If btnPhoto.Enabled Then picPhoto.Image = Image.FromStream(New IO.MemoryStream(row.FilePhotoBody))
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double clicking the picture does the same as Foto.
    ''' </summary>
    Private Sub btnPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhoto.Click, picPhoto.DoubleClick
        Dim row As Data.Product.EntityForListRow = SelectedRow()
        If row IsNot Nothing AndAlso Not row.IsFilePhotoBodyNull Then OpenFile("Foto_" & row.Id, row.FilePhotoBody, row.FilePhotoExtension)
    End Sub

    ''' <summary>
    ''' Double clicking any grid cell opens the sheet when the row has one.
    ''' </summary>
    Private Sub btnSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSheet.Click, dgv.CellDoubleClick
        Dim row As Data.Product.EntityForListRow = SelectedRow()
        If row IsNot Nothing AndAlso Not row.IsFileSheetBodyNull Then OpenFile("Scheda_" & row.Id, row.FileSheetBody, row.FileSheetExtension)
    End Sub
#End Region

#Region "Methods"
    Private Function SelectedRow() As Data.Product.EntityForListRow
        If dgv.CurrentRow Is Nothing Then Return Nothing
        ' DataSource is the DefaultView, so each bound item is a DataRowView whose Row is the
        ' typed row.
        Return CType(CType(dgv.CurrentRow.DataBoundItem, DataRowView).Row, Data.Product.EntityForListRow)
    End Function

    ' Writes the file to the temp folder with its own extension and opens it with its program.
    Private Sub OpenFile(ByVal name As String, ByVal body() As Byte, ByVal extension As String)
        Try
            ' Id 7 with extension .jpg writes Foto_7.jpg to the temp folder; TrimStart leaves
            ' exactly one dot whether the stored extension had one or not. The file is overwritten
            ' each time, and Process.Start opens it with the program registered for that
            ' extension.
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), name & "." & extension.TrimStart("."c))
            IO.File.WriteAllBytes(file, body)
            Process.Start(file)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region

End Class
End Namespace
