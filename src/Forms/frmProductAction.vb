' Builds a list of product lines for a stock load or unload and submits them all in one call. A
' code or description typed in is looked up with Rules.Entity.GetList; a single match fills the
' detail boxes and stores its Id in m_Id_Details, while zero or several matches lead to the search
' form. Adding a line fetches the full product row by that Id and appends it to m_DT, or merges it
' with the line already there. After every change, lv_Fill rebuilds the list and totals from m_DT
' and clears the details. Save passes m_DT and the action type to Rules.Entity.Action.
#Region "Imports"
Imports xPlanToolkit.Windows.Form.MessageBox
Imports xPlanToolkit.Windows.Form
Imports ProductLibrary.Data
Imports ProductLibrary.Data.Product
Imports ProductLibrary.Rules
Imports ProductLibrary.Rules.Entity
Imports DataPLAN_SDK.Rules
#End Region

Namespace Forms
Public Class frmProductAction

#Region "Properties"
    ''' <summary>
    ''' Lines collected so far; the list view is always rebuilt from this table, so its row order is
    ''' the list order.
    ''' </summary>
    Private m_DT As EntityDataTable = New EntityDataTable
    ''' <summary>
    ''' Id of the product shown in the detail boxes, set only by a single-match lookup and reset to
    ''' 0 whenever the details are cleared or a lookup finds nothing.
    ''' </summary>
    Private m_Id_Details As Int64
    Private m_Action As Rules.Entity.ActionType = Rules.Entity.ActionType.Load
#End Region

#Region "New/Load/Close"
    ''' <summary>
    ''' The action type fixes the title and, for UnLoad, locks the description and hides price and
    ''' IVA; those hidden controls still supply the values copied into each added row.
    ''' </summary>
    Public Sub New(ByVal action As Rules.Entity.ActionType)
        InitializeComponent()

        txtProductCode.CharacterCasing = DataPLAN_SDK.Rules.Setting.Common.CharacterCasing
        txtProductDescription.CharacterCasing = DataPLAN_SDK.Rules.Setting.Common.CharacterCasing

        m_Action = action
        Select Case m_Action
            Case ActionType.Load
                Me.Text = Rules.Setting.Common.EntityDescription & ": carico"
            Case ActionType.UnLoad
                Me.Text = Rules.Setting.Common.EntityDescription & ": scarico"
                txtProductDescription.Enabled = False
                lblProductPrice.Visible = False
                txtProductPrice.Visible = False
                lblProductIVA.Visible = False
                cmbProductIVA.Visible = False
        End Select
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Closes without setting DialogResult, so a caller checking for OK sees the dialog as
            ' cancelled.
            Dispose()
        End If
    End Sub
#End Region

#Region "MenuBar"
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If MessageBox.Dialog.Show("Sei sicuro?", "Aggiornamento magazzino...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The whole table goes to Rules.Entity.Action in one call; if it throws, the form
                ' stays open with its lines intact and the exception is shown.
                Rules.Entity.Action(m_DT, m_Action)

                Me.DialogResult = DialogResult.OK
                Dispose()
            End If
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If lv.SelectedItems.Count = 0 Then
                Throw New Exception("Nessuna riga selezionata.")
            End If

            Dim lvItem As ListViewItem = lv.SelectedItems.Item(0)
            If MessageBox.Dialog.Show("Sei sicuro?", "Eliminazione riga...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Uses the list view index as the table row index, which holds because lv_Fill
                ' adds one item per row in table order.
                m_DT.Rows.RemoveAt(lvItem.Index)
                m_DT.AcceptChanges()
                lv_Fill()
            End If
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnProductAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProductAdd.Click
        Try
            ' Re-reads the product by m_Id_Details; when no row comes back, Rows(0) throws and the
            ' catch shows the exception, so nothing is added.
            Dim dr As EntityRow = Rules.Entity.GetSingle(m_Id_Details, Nothing).Rows(0)

            ' Looks for an existing line with the same Id, using the Id column's caption as the
            ' field name in the filter expression.
            Dim drFind As EntityRow() = m_DT.Select(m_DT.IdColumn.Caption & "=" & dr.Id)
            If drFind.Length = 0 Then
                Dim row As EntityRow = m_DT.NewRow
                ' Starts the new row as a copy of the catalog row, then overwrites description,
                ' quantity, price and IVA with what the user entered.
                xPlanToolkit.Common.DataTable.Utility.CopyRow(dr, row, m_DT)
                row.Description = txtProductDescription.Text
                row.Quantity = txtProductQuantity.Value
                row.Price = txtProductPrice.Value
                row.Iva = cmbProductIVA.SelectedItem
                m_DT.Rows.Add(row)
            Else
                Dim mcd As New MultiChooseDialog.Dialog("Dettaglio presente", "Scegliere l'operazione da effettuare", False)
                mcd.AddItem("Sostituisci", 0, "La riga verrà interamente sostituita")
                mcd.AddItem("Aggiorna solo la quantità", 1, "Verrà aggiornata solo la quantità")
                ' Choice 0 overwrites the existing line, and choice 1 adds to its quantity. Any
                ' other result leaves through Exit Sub, before AcceptChanges and the list refresh,
                ' so the details stay filled.
                Select Case mcd.Show.Value
                    Case 0
                        drFind(0)(m_DT.QuantityColumn) = txtProductQuantity.Value
                        drFind(0)(m_DT.DescriptionColumn) = txtProductDescription.Text
                        drFind(0)(m_DT.PriceColumn) = txtProductPrice.Value
                        drFind(0)(m_DT.IvaColumn) = cmbProductIVA.SelectedItem
                    Case 1
                        ' Adds rather than replaces: a line holding 2 with 3 entered ends up with
                        ' 5.
                        drFind(0)(m_DT.QuantityColumn) += txtProductQuantity.Value
                    Case Else
                        Exit Sub
                End Select
            End If

            m_DT.AcceptChanges()
            lv_Fill()
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region

#Region "Main"
    Private Sub btnProduct_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnProduct.LinkClicked
        Try
            Dim frm As New Entity.frmEntity
            frm.DoubleClickModify = False
            frm.Code = txtProductCode.Text
            ' Pre-fills the search filter with the typed code, so the search opens already
            ' narrowed to it.
            frm.frmSearch.Filter.Code = frm.Code
            frm.StartPosition = FormStartPosition.CenterScreen
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtProductCode.Text = frm.Code
                ' Runs the same lookup as leaving the code box, so the chosen product's details
                ' are loaded exactly as if typed.
                txtProductCode_Validated(txtProductCode, EventArgs.Empty)
            End If

            frm.Dispose()
            frm = Nothing
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub txtProductCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProductCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtProductCode_Validated(txtProductCode, EventArgs.Empty)
        End If
    End Sub

    Private Sub txtProductCode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProductCode.Validated
        ' Only a non-empty code is looked up; the else branch just forgets the current product.
        If txtProductCode.Text.Length > 0 Then
            Try
                Dim sf As New SearchFilter
                sf.Feature_Clear()
                sf.Code = txtProductCode.Text
                Dim dt As EntityDataTable = Rules.Entity.GetList(sf, Nothing)

                ' No match: Yes opens the search form, and No clears all details.
                If dt.Rows.Count = 0 Then
                    m_Id_Details = 0
                    If MessageBox.Dialog.Show("Codice inserito non presente, si desidera effettuare una ricerca?", "Codice non presente...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then
                        btnProduct_LinkClicked(btnProduct, New System.Windows.Forms.LinkLabelLinkClickedEventArgs(New System.Windows.Forms.LinkLabel.Link))
                    Else
                        SetDetailsEmpty()
                    End If
                ElseIf dt.Rows.Count = 1 Then
                    With dt.Rows(0)
                        m_Id_Details = .Item(dt.IdColumn)
                        txtProductCode.Text = .Item(dt.CodeColumn)
                        txtProductDescription.Text = .Item(dt.DescriptionColumn)
                        txtProductQuantity.Value = 1
                        ' If reading the price throws, it falls back to 0 instead of stopping the
                        ' lookup.
                        Try
                            txtProductPrice.Value = .Item(dt.PriceColumn)
                        Catch ex As Exception
                            txtProductPrice.Value = 0
                        End Try
                        ' Selects the IVA entry whose text matches the product's IVA value.
                        xPlanToolkit.Windows.ControlUtility.ComboBox.FindByText(cmbProductIVA, .Item(dt.IvaColumn))

                        txtProductQuantity.Focus()
                    End With

                Else
                    ' Several matches also go to the search form, which starts filtered on the
                    ' typed code.
                    btnProduct_LinkClicked(btnProduct, New System.Windows.Forms.LinkLabelLinkClickedEventArgs(New System.Windows.Forms.LinkLabel.Link))
                End If
            Catch ex As Exception
                MessageBox.Dialog.Show(ex)
            End Try
        Else
            ' A code box left empty leaves no product chosen.
            m_Id_Details = 0
        End If
    End Sub

    Private Sub txtProductDescription_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProductDescription.Validated
        ' Searches by description only while the code box is empty; once a lookup has filled the
        ' code, leaving the description box does not search again.
        If txtProductDescription.Text.Length > 0 And txtProductCode.Text.Length = 0 Then
            Try
                Dim sf As New SearchFilter
                sf.Feature_Clear()
                sf.Description = txtProductDescription.Text
                Dim dt As EntityDataTable = Rules.Entity.GetList(sf, Nothing)

                If dt.Rows.Count = 0 Then
                    m_Id_Details = 0
                    If MessageBox.Dialog.Show("Codice inserito non presente, si desidera effettuare una ricerca?", "Codice non presente...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then
                        btnProduct_LinkClicked(btnProduct, New System.Windows.Forms.LinkLabelLinkClickedEventArgs(New System.Windows.Forms.LinkLabel.Link))

                    Else
                        SetDetailsEmpty()
                    End If
                ElseIf dt.Rows.Count = 1 Then
                    With dt.Rows(0)
                        m_Id_Details = .Item(dt.IdColumn)
                        txtProductCode.Text = .Item(dt.CodeColumn)
                        txtProductDescription.Text = .Item(dt.DescriptionColumn)
                        txtProductQuantity.Value = 1
                        Try
                            txtProductPrice.Value = .Item(dt.PriceColumn)
                        Catch ex As Exception
                            txtProductPrice.Value = 0
                        End Try
                        xPlanToolkit.Windows.ControlUtility.ComboBox.FindByText(cmbProductIVA, .Item(dt.IvaColumn))

                        txtProductQuantity.Focus()
                    End With

                Else
                    btnProduct_LinkClicked(btnProduct, New System.Windows.Forms.LinkLabelLinkClickedEventArgs(New System.Windows.Forms.LinkLabel.Link))
                End If
            Catch ex As Exception
                MessageBox.Dialog.Show(ex)
            End Try
        End If
    End Sub

    Private Sub txtProductQuantity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProductQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnProductAdd.Focus()
            ' Enter in the quantity box moves focus to the add button and adds the line straight
            ' away.
            btnProductAdd_Click(btnProductAdd, EventArgs.Empty)
        End If
    End Sub
#End Region

#Region "ListView"
    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        Select Case e.KeyCode
            Case Keys.Space
                ' Space loads the selected line into the details, just as a click does.
                lv_Click(lv, EventArgs.Empty)
            Case Keys.Delete
                btnDelete_Click(btnDelete, EventArgs.Empty)
        End Select
    End Sub

    Private Sub lv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.Click
        If lv.SelectedItems.Count > 0 Then
            txtProductCode.Text = lv.SelectedItems(0).Text
            ' The lookup sets the quantity to 1 and takes the catalog description, so the
            ' description and quantity are copied from the list line only after it runs.
            txtProductCode_Validated(txtProductCode, EventArgs.Empty)
            txtProductDescription.Text = lv.SelectedItems(0).SubItems(1).Text
            ' Sub-item 3 is the quantity column, since lv_Fill adds description, price, quantity,
            ' row total, IVA and total with IVA after the code.
            txtProductQuantity.Value = lv.SelectedItems(0).SubItems(3).Text

            txtProductQuantity.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears and refills the list from m_DT, adds up the totals, then empties the detail boxes
    ''' ready for the next entry.
    ''' </summary>
    Private Sub lv_Fill()
        Try
            lv.Items.Clear()
            Dim total As Double = 0
            Dim totalIVA As Double = 0
            Dim totalRow As Double = 0
            Dim totalRowIVA As Double = 0
            For Each row As Product.EntityRow In m_DT.Rows
                Dim lvItem As New ListViewItem
                lvItem.Id = row.Id
                lvItem.Value = row.Id
                lvItem.Text = row.Code
                lvItem.SubItems.Add(row.Description)
                lvItem.SubItems.Add(FormatNumber(row.Price, 2))
                lvItem.SubItems.Add(row.Quantity)
                ' The row total is price times quantity, for example 10 × 3 = 30.
                totalRow = row.Price * row.Quantity
                lvItem.SubItems.Add(FormatNumber(totalRow, 2))
                total += totalRow
                lvItem.SubItems.Add(row.Iva)
                ' Adds IVA as a percentage of the row total: 30 with IVA 22 gives 30 + 30 / 100 ×
                ' 22 = 36.6.
                totalRowIVA = totalRow + (totalRow / 100 * row.Iva)
                lvItem.SubItems.Add(FormatNumber(totalRowIVA, 2))
                totalIVA += totalRowIVA
                lvItem.ImageIndex = 0

                lv.Items.Add(lvItem)
            Next

            lblCount.Text = "Prodotti: " & lv.Items.Count
            lblTotal.Text = "Totale: " & FormatNumber(total, 2)
            lblTotalIVA.Text = "Totale ivato: " & FormatNumber(totalIVA, 2)

            SetDetailsEmpty()
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Resets the details to a blank entry with quantity 1, price 0 and the fourth IVA item
    ''' selected, forgets the current product and returns focus to the code box.
    ''' </summary>
    Private Sub SetDetailsEmpty()
        m_Id_Details = 0
        txtProductCode.Text = String.Empty
        txtProductDescription.Text = String.Empty
        txtProductQuantity.Value = 1
        txtProductPrice.Value = 0
        cmbProductIVA.SelectedIndex = 3
        txtProductCode.Focus()
    End Sub
End Class
End Namespace
