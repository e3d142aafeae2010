' Shows one entity's code, description and prices, and manages that entity's per-client price
' list. The constructor loads the entity by id, keeps the id in m_Id, fills the labels and calls
' lv_Fill, which rebuilds the list from the stored client prices. Selecting a list row copies its
' client and price into the editors. btnAdd, or Enter in the price box, then saves that price, and
' btnDelete removes the selected client's record after confirmation. Each change reloads the list.
Imports xPlanToolkit.Windows.Form
Imports ProductLibrary.Rules
Imports ProductLibrary.Data.Product

Namespace Forms.Entity
Public Class frmEntityForClient

    ''' <summary>
    ''' Every later call uses this entity id. The handlers narrow it with CInt, which throws
    ''' OverflowException beyond Integer range, and their Catch blocks report that.
    ''' </summary>
    Dim m_Id As Long

    Public Sub New(ByVal id As Long)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        Me.Text = Setting.Common.EntityDescription & " - Listino per cliente"

        ' Impostare il Codice elemento in una variabile di MODULO globale
        'in modo che possa essere utilizzata da altre procedure in questo modulo
        Me.m_Id = id

        Dim dt As Data.Product.EntityDataTable = ProductLibrary.Rules.Entity.GetSingle(Me.m_Id, Nothing)

        ' Reads the first row without checking the count, so the id must match an existing entity.
        Dim oRow As EntityRow = CType(dt.Rows(0), EntityRow)

        lblCode.Text = oRow.Code
        lblDescription.Text = oRow.Description
        ' For example, a quantity price with a threshold of 50 makes the second line end with "se
        ' > 50".
        lblPrice.Text = "Prezzo: " & FormatCurrency(oRow.Price, 2) & vbCrLf & "Prezzo x q.tà: " & FormatCurrency(oRow.PriceByQuantity, 2) & " se > " & oRow.QuantityForPriceByQuantity

        Me.lv_Fill()

    End Sub
#Region "Form"
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Escape Then
            ' Escape closes the form by disposing it.
            Me.Dispose()
        End If
    End Sub
#End Region
#Region "Controls"

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try

            ' The number of rows returned here decides between AddNew and Modify, so the same
            ' button both inserts and updates the client's price.
            Dim dt As Data.Product.EntityForClientDataTable = Rules.EntityForClient.GetSingle(CInt(m_Id), CInt(Me.cmbClient.SelectedValue), Nothing)

            If dt.Rows.Count = 0 Then
                Rules.EntityForClient.AddNew(CInt(Me.m_Id), CInt(Me.cmbClient.SelectedValue), CDbl(Me.txtPrice.Value), Me.cmbClient.SelectedName, Nothing)
            Else
                Rules.EntityForClient.Modify(CInt(Me.m_Id), CInt(Me.cmbClient.SelectedValue), CDbl(Me.txtPrice.Value), Me.cmbClient.SelectedName, Nothing)
            End If

            Me.lv_Fill()
            ' Clears the price and returns to the client list, ready for the next entry.
            Me.txtPrice.Value = "0"
            Me.cmbClient.Focus()

        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If Me.lv.SelectedItems.Count = 0 Then
                MessageBox.Dialog.Show("Nessuna riga selezionata", "Si sono verificati i seguenti errori:", MessageBoxButtons.OK, MessageBox.Dialog.Icon.[Error])
            Else
                Dim res As DialogResult = MessageBox.Dialog.Show("Sei sicuro?", "Eliminazione riga...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question)
                If res = System.Windows.Forms.DialogResult.Yes Then
                    ' Only the first selected item is deleted. Its Tag is the client id stored by
                    ' lv_Fill.
                    Rules.EntityForClient.Delete(CInt(m_Id), CInt(Me.lv.SelectedItems(0).Tag), Nothing)
                    Me.lv_Fill()
                End If
            End If
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub cmbClient_SelectedIndexChanged(ByVal e As System.EventArgs) Handles cmbClient.SelectedIndexChanged
        Me.txtPrice.Focus()
    End Sub
#End Region
#Region "Methods"

    Private Sub lv_Fill()
        Try
            ' Clearing first keeps repeated refreshes from duplicating rows.
            Me.lv.Items.Clear()

            Dim dt As EntityForClientDataTable = Rules.EntityForClient.GetList(Me.m_Id, 0)

            Dim oListItem As Windows.Forms.ListViewItem
            Dim oRow As EntityForClientRow

            For Each oRow In dt.Rows
                oListItem = New Windows.Forms.ListViewItem
                ' The Tag maps a row back to its client for selection and deletion. Subitem 1
                ' holds the price read back when a row is selected.
                oListItem.Tag = oRow.IdClient
                oListItem.ImageIndex = 4
                oListItem.Text = oRow.PeopleName
                oListItem.SubItems.Add(FormatNumber(oRow.Price, 2))
                Me.lv.Items.Add(oListItem)
            Next oRow

        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        Try
            If Me.lv.SelectedItems.Count > 0 Then
                Me.cmbClient.SelectedValue = Me.lv.SelectedItems(0).Tag
                ' Receives the two-decimal text produced by FormatNumber, not the raw stored
                ' value.
                Me.txtPrice.Value = Me.lv.SelectedItems(0).SubItems(1).Text
            End If
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region

    Private Sub txtPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrice.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Calls the Add handler directly, so Enter follows the same add-or-modify path and
            ' error handling.
            Me.btnAdd_Click(Me.btnAdd, System.EventArgs.Empty)
        End If
    End Sub
End Class
End Namespace
