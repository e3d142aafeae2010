Imports xPlanToolkit.Windows.Form
Imports ProductLibrary.Rules
Imports ProductLibrary.Data.Product

Namespace Forms.Category
''' <summary>
''' Elenco delle categorie: inserimento, modifica, eliminazione, clienti e prodotti della categoria.
''' Con DoubleClickModify a False fa da selettore: il doppio clic imposta Id e chiude con OK.
''' </summary>
Public Class frmCategory

    ''' <summary>
    ''' Written only by btnSelect_Click; stays 0 until a category is chosen.
    ''' </summary>
    Private m_Id As Long
    Private m_DoubleClickModify As Boolean = True

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        Me.Text = Setting.Common.EntityDescription & " - Categorie"

        ' The list is loaded in the constructor, so it is already filled when the form is first
        ' shown.
        Me.lv_Fill()

    End Sub

#Region "Properties"

    ''' <summary>
    ''' True: il doppio clic porta la categoria in modifica. False: la sceglie e chiude con OK.
    ''' </summary>
    Public Property DoubleClickModify() As Boolean
        Get
            Return m_DoubleClickModify
        End Get
        Set(ByVal value As Boolean)
            m_DoubleClickModify = value
            ' The Seleziona button is only visible in picker mode.
            Me.btnSelect.Visible = Not value
        End Set
    End Property

    ''' <summary>
    ''' Id della categoria scelta (0 se nessuna).
    ''' </summary>
    Public ReadOnly Property Id() As Long
        Get
            Return m_Id
        End Get
    End Property

#End Region

#Region "Form"
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Escape Then
            ' Escape disposes the form directly instead of setting a DialogResult.
            Me.Dispose()
        End If
    End Sub
#End Region

#Region "Controls"

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' The discount is converted with CSng from the field's Value; any failure ends in the
            ' catch and leaves the fields as typed. Only after the list is refilled are the fields
            ' cleared, with the discount back at 1, ready for the next entry.
            Rules.Category.AddNew(Me.txtDescription.Text, CSng(Me.txtDiscount.Value), Nothing)
            Me.lv_Fill()
            Me.txtDescription.Text = String.Empty
            Me.txtDiscount.Value = "1"
            Me.txtDescription.Focus()
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Try
            Dim row As CategoryRow = Me.SelectedRow()
            If row Is Nothing Then Exit Sub
            ' Saves the selected row's Id with whatever the fields now hold;
            ' lv_SelectedIndexChanged loaded the fields from that row, so the user edits them
            ' before pressing Modifica.
            Rules.Category.Modify(row.Id, Me.txtDescription.Text, CSng(Me.txtDiscount.Value), Nothing)
            Me.lv_Fill()
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Dim row As CategoryRow = Me.SelectedRow()
            If row Is Nothing Then Exit Sub
            Dim res As DialogResult = MessageBox.Dialog.Show("Sei sicuro?", "Eliminazione categoria...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question)
            ' Nothing is deleted unless the answer is Yes; the list is refilled only after the
            ' delete.
            If res = System.Windows.Forms.DialogResult.Yes Then
                Rules.Category.Delete(CInt(row.Id), Nothing)
                Me.lv_Fill()
            End If
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    ' Opens the selected category's clients or products.
    Private Sub btnClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClient.Click, btnEntity.Click
        Try
            Dim row As CategoryRow = Me.SelectedRow()
            If row Is Nothing Then Exit Sub
            ' One handler serves both buttons: the sender picks frmCategoryForClient or
            ' frmCategoryForEntity for the row's Id, opened modal. The CType on the first branch
            ' gives If the common type Form.
            Dim frm As Form = If(sender Is Me.btnClient, CType(New frmCategoryForClient(row.Id), Form), New frmCategoryForEntity(row.Id))
            frm.ShowDialog()
            frm = Nothing
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim row As CategoryRow = Me.SelectedRow()
        If row Is Nothing Then Exit Sub
        ' Il chiamante (ComboProductCategory) legge Id dopo l'OK.
        m_Id = row.Id
        ' Setting DialogResult closes a form shown with ShowDialog and hands OK back to the
        ' caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        ' In manage mode the selection has already copied the row into the fields, so double click
        ' only moves focus to the description.
        If Me.m_DoubleClickModify Then
            Me.txtDescription.Focus()
        Else
            Me.btnSelect_Click(Me.btnSelect, System.EventArgs.Empty)
        End If
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        ' La riga scelta passa nei campi, così Modifica la salva.
        If Me.lv.SelectedItems.Count > 0 Then
            ' Clearing the list also changes the selection; the Count check skips that empty case.
            Dim row As CategoryRow = CType(Me.lv.SelectedItems(0).Tag, CategoryRow)
            Me.txtDescription.Text = row.Description
            Me.txtDiscount.Value = CStr(row.Discount)
        End If
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Shows the error and returns Nothing when nothing is selected, so each caller only has to
    ''' exit on Nothing.
    ''' </summary>
    Private Function SelectedRow() As CategoryRow
        If Me.lv.SelectedItems.Count = 0 Then
            MessageBox.Dialog.Show("Nessuna categoria selezionata", "Si sono verificati i seguenti errori:", MessageBoxButtons.OK, MessageBox.Dialog.Icon.[Error])
            Return Nothing
        End If
        Return CType(Me.lv.SelectedItems(0).Tag, CategoryRow)
    End Function

    Private Sub lv_Fill()
        Try
            ' Rebuilds the list from scratch, which drops the selection; the edit fields keep
            ' their text.
            Me.lv.Items.Clear()
            Dim dt As CategoryDataTable = Rules.Category.GetList(Nothing)
            For Each oRow As CategoryRow In dt.Rows
                Dim oListItem As New Windows.Forms.ListViewItem
                ' La riga intera nel Tag: Id per le azioni, descrizione e sconto per i campi.
                oListItem.Tag = oRow
                oListItem.Text = oRow.Description
                ' Two decimals in the current culture, e.g. a discount of 1 shows as 1.00.
                oListItem.SubItems.Add(FormatNumber(oRow.Discount, 2))
                Me.lv.Items.Add(oListItem)
            Next oRow
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

#End Region

End Class
End Namespace
