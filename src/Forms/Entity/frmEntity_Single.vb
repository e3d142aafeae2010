' Provides a dialog for creating or editing a single product entity, together with its component
' list (details), its supplier prices and its features. The constructor picks the mode from the
' id: a positive id loads the record through Fill, and otherwise it starts with empty tables. The
' details and supplier tables live in m_DT_D and m_DT_S, which the tab handlers edit in memory and
' the list views mirror. btnSave_Click sends the main row, both tables and the feature grid to the
' rules layer in a single call. The price field is kept as the sum of component costs while the
' entity is assembled.
Imports DataPLAN_SDK
Imports DataPLAN_SDK.Forms
Imports DataPLAN_SDK.Rules
Imports DataPLAN_SDK.Rules.Common
Imports DataPLAN_SDK.Rules.DataAccess
Imports DataPLAN_SDK.Rules.Security.Common
Imports ProductLibrary.Data
Imports ProductLibrary.Data.Product
Imports ProductLibrary.Rules
Imports xPlanToolkit.Drawing.Format
Imports xPlanToolkit.Windows.Form
Imports xPlanToolkit.Windows.ControlUtility
Imports xPlanToolkit.Windows.Form.MessageBox

Namespace Forms.Entity
Public Class frmEntity_Single

#Region "Init"

    ''' <summary>
    ''' Identifier of the record being edited; zero or negative means a new entity, and this decides
    ''' between Modify and AddNew on save.
    ''' </summary>
    Private m_Id As Long
    ''' <summary>
    ''' Component rows of an assembled entity, edited in memory and passed to the rules layer only
    ''' on save.
    ''' </summary>
    Private m_DT_D As Entity_DetailsDataTable
    ''' <summary>
    ''' Supplier price rows, edited in memory like m_DT_D; replaced by Fill or by the new-entity
    ''' branch.
    ''' </summary>
    Private m_DT_S As New Entity_SupplierDataTable

    Public Sub New(ByVal id As Long)

        InitializeComponent()

        txtCode.CharacterCasing = DataPLAN_SDK.Rules.Setting.Common.CharacterCasing
        txtDescription.CharacterCasing = DataPLAN_SDK.Rules.Setting.Common.CharacterCasing
        txtProductNote.CharacterCasing = DataPLAN_SDK.Rules.Setting.Common.CharacterCasing
        Me.Text = ProductLibrary.Rules.Setting.Common.EntityDescription

        m_Id = id

        ' Fill must run before the title is built, because the title reads the code and
        ' description that Fill puts into the text boxes.
        If m_Id > 0 Then
            Fill()
            Me.Text = String.Concat(ProductLibrary.Rules.Setting.Common.EntityDescription, ": modifica articolo - ", txtCode.Text, ", ", txtDescription.Text)

            ' Users without history permission never see the history tab for an existing entity.
            If CheckPermission(Entity_Security, PermitionType.History) = False Then
                TabControl.TabPages.Remove(TabPageHistory)
            End If

            TabControl.SelectedTab = TabPageData

        Else
            Me.Text = String.Concat(ProductLibrary.Rules.Setting.Common.EntityDescription, ": nuovo articolo")
            ' A new entity has no history, and it starts as non-assembled, so the history and
            ' details tabs are both removed.
            TabControl.TabPages.Remove(TabPageHistory)
            m_DT_D = New Entity_DetailsDataTable
            m_DT_S = New Entity_SupplierDataTable
            TabControl.TabPages.Remove(TabPageDetails)
            ' Default VAT choice for new entities, selected by position in the combo.
            cmbIVA.SelectedIndex = 3
            ' New entities take their initial feature set from the defaults for the configured
            ' entity name.
            GV_Feature.Features = Feature_Entity_Default.GetList(ProductLibrary.Rules.Setting.Common.EntityName, Nothing)
        End If

    End Sub

#End Region

#Region "Event Handlers - Form"

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape offers three outcomes: Yes runs the normal save (including its own confirmation),
        ' No disposes the form without saving, and Cancel leaves the form open.
        If e.KeyCode = Keys.Escape Then
            Select Case Dialog.Show("Salvare le modifiche?", "Uscita...", MessageBoxButtons.YesNoCancel, MessageBox.Dialog.Icon.Question)
                Case Windows.Forms.DialogResult.Yes
                    btnSave_Click(btnSave, EventArgs.Empty)

                Case Windows.Forms.DialogResult.No
                    Me.Dispose()

                Case Else

            End Select
        End If
    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Loads the entity and its related data into the controls. Any failure, including an empty
    ''' result from GetSingle that makes Rows(0) throw, is shown to the user and leaves the form
    ''' partly filled.
    ''' </summary>
    Private Sub Fill()

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim DT_M As Data.Product.EntityDataTable

            Dim DR As Data.Product.EntityRow

            DT_M = ProductLibrary.Rules.Entity.GetSingle(m_Id, Nothing)

            DR = DT_M.Rows(0)

            txtCode.Text = DR.Code
            txtDescription.Text = DR.Description
            txtUnit.Text = DR.Unit
            txtQuantity.Value = DR.Quantity
            txtStockMinimal.Value = DR.StockMinimal
            txtStockMaximal.Value = DR.StockMaximal
            xPlanToolkit.Windows.ControlUtility.ComboBox.FindByText(cmbIVA, DR.Iva)

            ' Price is the only column checked for null here; the other columns are read directly.
            If Not DR.IsPriceNull Then
                txtPrice.Value = DR.Price
            End If
            txtPriceByQuantity.Value = DR.PriceByQuantity
            txtQuantityForPriceByQuantity.Value = DR.QuantityForPriceByQuantity

            txtProductNote.Text = DR.ProductNote

            ' Both tables must be loaded before chkIsAssembled is set, because the CheckedChanged
            ' handler fills the details list from m_DT_D and rewrites the price, and that price
            ' change refreshes the supplier list from m_DT_S.
            m_DT_D = Rules.Entity_Details.GetList(m_Id)
            m_DT_S = Rules.Entity_Supplier.GetList(m_Id)

            chkIsAssembled.Checked = DR.IsAssembled

            ' Setting Checked to False on an unchecked box raises no CheckedChanged, so the
            ' details tab is removed here for non-assembled entities.
            If Not chkIsAssembled.Checked Then TabControl.TabPages.Remove(TabPageDetails)

            DGW.DataSource = ProductLibrary.Rules.Entity.GetHistoryList(m_Id)

            If DGW.RowCount > 0 Then DGW.Rows(0).Selected = True

            GV_Feature.Features = Rules.Feature.GetList(m_Id, Nothing)

            lvSupplier_Fill()

        Catch ex As Exception
            Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Event Handlers - Menu"

    ''' <summary>
    ''' Saves after confirmation. A one-row table is built from the controls, with Id set to m_Id
    ''' (zero or less for a new entity). DialogResult becomes OK only when the rules call succeeds;
    ''' on an exception the error is shown and the form stays open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim DT As EntityDataTable

        Dim DR As EntityRow

        Try

            If Dialog.Show("Sei sicuro?", Me.Text, MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then

                Me.Cursor = Cursors.WaitCursor

                DT = New Data.Product.EntityDataTable
                DR = DT.NewRow

                DR.Id = m_Id
                DR.Code = txtCode.Text
                DR.Description = txtDescription.Text
                DR.IsAssembled = chkIsAssembled.Checked
                DR.Unit = txtUnit.Text
                DR.Quantity = txtQuantity.Value
                DR.StockMinimal = txtStockMinimal.Value
                DR.StockMaximal = txtStockMaximal.Value
                ' Stores the selected combo item itself, which Fill matches back by text with
                ' FindByText.
                DR.Iva = cmbIVA.SelectedItem

                DR.Price = txtPrice.Value
                DR.PriceByQuantity = txtPriceByQuantity.Value
                DR.QuantityForPriceByQuantity = txtQuantityForPriceByQuantity.Value

                DR.ProductNote = txtProductNote.Text

                DT.Rows.Add(DR)

                If m_Id > 0 Then
                    ProductLibrary.Rules.Entity.Modify(DT, m_DT_D, m_DT_S, GV_Feature.Features, Nothing)
                Else
                    ProductLibrary.Rules.Entity.AddNew(DT, m_DT_D, m_DT_S, GV_Feature.Features, Nothing)
                End If

                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the details tab, the component tables and the price field consistent with the
    ''' assembled flag.
    ''' </summary>
    Private Sub chkIsAssembled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIsAssembled.CheckedChanged

        Try

            If chkIsAssembled.Checked Then

                ' A TabPage with no Parent is not in the tab control, so it is re-inserted at
                ' position 1, right after the first tab.
                If IsNothing(TabPageDetails.Parent) Then
                    TabControl.TabPages.Insert(1, TabPageDetails)
                    TabControl.SelectedTab = TabPageDetails
                End If

                ' Recomputes the price from the current components and reloads the candidate
                ' component codes.
                lvDetails_Fill()
                cmbDetailsCode_Fill()

            Else

                If Not IsNothing(TabPageDetails.Parent) Then
                    TabControl.TabPages.Remove(TabPageDetails)
                End If

                ' Unchecking hides the tab, but components are discarded only if the user
                ' confirms. Otherwise m_DT_D keeps them and they are still sent on save.
                If Dialog.Show("Procedere?", "Eliminazione dei dettagli dell'assemblato " & txtCode.Text, MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then
                    m_DT_D = New Data.Product.Entity_DetailsDataTable
                End If

                txtPrice.Value = 0

            End If

            ' An assembled entity's price is derived from its components, so manual editing is
            ' disabled.
            txtPrice.Enabled = Not (chkIsAssembled.Checked)

        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Redraws the supplier list whenever the price changes, including the changes made by
    ''' lvDetails_Fill and chkIsAssembled_CheckedChanged.
    ''' </summary>
    Private Sub txtPrice_ValueChanged(ByVal value As System.String) Handles txtPrice.ValueChanged
        lvSupplier_Fill()
    End Sub

#End Region

#Region "Event Handlers - Tabs"

#Region "TabPageDetails"

    ''' <summary>
    ''' Opens the entity search limited to non-assembled entities. After OK, it reloads the
    ''' component combo and selects the chosen id so it can be added.
    ''' </summary>
    Private Sub btnDetails_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDetails.LinkClicked

        Try

            Dim frm As ProductLibrary.Forms.Entity.frmEntity

            frm = New ProductLibrary.Forms.Entity.frmEntity
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.IsAssembled = False
            frm.frmSearch.Filter.IsAssembled = frm.IsAssembled

            frm.Grid_Fill(0)

            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                cmbDetailsCode_Fill()

                xPlanToolkit.Windows.ControlUtility.ComboBox.FindByValue(cmbDetailsCode, frm.Id)

            End If

            frm.Dispose()
            frm = Nothing

        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the selected component or, if it is already listed, increases its quantity. For
    ''' example, an existing row with quantity 2 plus an entered 3 becomes 5. A new row copies code,
    ''' description and unit price from the component's own record.
    ''' </summary>
    Private Sub btnDetailsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetailsAdd.Click

        Dim DR_D As Data.Product.Entity_DetailsRow()

        Dim DR As Data.Product.Entity_DetailsRow

        Dim DT_S As Data.Product.EntityDataTable

        Try

            ' Builds a DataTable filter such as "IdDetail=42" from the column caption and the
            ' selected id to find an existing row.
            DR_D = m_DT_D.Select(m_DT_D.IdDetailColumn.Caption & "=" & cmbDetailsCode.SelectedValue)

            If DR_D.Length = 0 Then

                DT_S = ProductLibrary.Rules.Entity.GetSingle(cmbDetailsCode.SelectedValue, Nothing)

                DR = m_DT_D.NewRow

                DR.Id = m_Id
                DR.IdDetail = cmbDetailsCode.SelectedValue

                DR.Code = DT_S.Rows(0).Item(DT_S.CodeColumn)
                DR.Description = DT_S.Rows(0).Item(DT_S.DescriptionColumn)
                DR.Price = DT_S.Rows(0).Item(DT_S.PriceColumn)
                DR.Quantity = txtDetailsQuantity.Value

                m_DT_D.Rows.Add(DR)
            Else
                DR_D(0).Quantity += txtDetailsQuantity.Value
            End If

            lvDetails_Fill()
            ' Resets the quantity to 1 and returns focus to the combo so the next component can be
            ' entered quickly.
            txtDetailsQuantity.Value = 1
            cmbDetailsCode.Focus()

        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub

    Private Sub btnDetailsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetailsDelete.Click

        Try

            If lvDetails.SelectedItems.Count = 0 Then

                Dialog.Show("Nessuna riga selezionata", "Si sono verificati i seguenti errori:", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Error)

            Else

                If Dialog.Show("Sei sicuro?", "Eliminazione riga...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Removes by list index. This relies on lvDetails_Fill adding items in the
                    ' same order as m_DT_D.Rows, so index n in the list is row n in the table.
                    m_DT_D.Rows.RemoveAt(lvDetails.SelectedItems(0).Index)
                    lvDetails_Fill()
                End If

            End If

        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the entities that can be chosen as components of m_Id. The add button is disabled when
    ''' there are none.
    ''' </summary>
    Private Sub cmbDetailsCode_Fill()

        Dim DT As Data.Product.EntityDataTable

        DT = ProductLibrary.Rules.Entity.GetListFromDetail(m_Id)

        cmbDetailsCode.DisplayMember = DT.CodeColumn.Caption
        cmbDetailsCode.ValueMember = DT.IdColumn.Caption

        cmbDetailsCode.DataSource = DT

        btnDetailsAdd.Enabled = (DT.Rows.Count > 0)

    End Sub

    Private Sub cmbDetailsCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDetailsCode.SelectedIndexChanged
        txtDetailsQuantity.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the component list and writes the total cost into txtPrice. For example, 4 × 2.50
    ''' plus 3 × 1.00 gives a price of 13.00. Setting the price also triggers the supplier list
    ''' refresh.
    ''' </summary>
    Private Sub lvDetails_Fill()

        Dim LI As xPlanToolkit.Windows.Form.ListViewItem

        Dim TotalePrice As Double

        Try

            lvDetails.Items.Clear()

            TotalePrice = 0

            For Each DR As Data.Product.Entity_DetailsRow In m_DT_D.Rows

                LI = New xPlanToolkit.Windows.Form.ListViewItem
                LI.Id = DR.IdDetail
                ' Image index 1 of the list view's image list marks component rows.
                LI.ImageIndex = 1
                LI.Text = DR.Code
                LI.SubItems.Add(DR.Description)
                LI.SubItems.Add(DR.Quantity)
                LI.SubItems.Add(FormatNumber(DR.Price, 2))
                LI.SubItems.Add(FormatNumber(DR.Price * DR.Quantity, 2))
                lvDetails.Items.Add(LI)

                TotalePrice += DR.Price * DR.Quantity

            Next

            txtPrice.Value = TotalePrice

        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub

    Private Sub lvDetails_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDetails.SelectedIndexChanged

        Try

            If lvDetails.SelectedItems.Count > 0 Then
                ' Selecting a component row also selects it in the combo, so a following add
                ' changes that row's quantity.
                xPlanToolkit.Windows.ControlUtility.ComboBox.FindByValue(cmbDetailsCode, CType(lvDetails.SelectedItems(0), xPlanToolkit.Windows.Form.ListViewItem).Id)
            End If

        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the quantity box acts as the add button.
    ''' </summary>
    Private Sub txtDetailsQuantity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDetailsQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then btnDetailsAdd_Click(btnDetailsAdd, EventArgs.Empty)
    End Sub

#End Region

#Region "TabPageSupplier"

    ''' <summary>
    ''' Adds a supplier price or, if the supplier is already listed, replaces its price. Prices are
    ''' overwritten here, not summed as component quantities are.
    ''' </summary>
    Private Sub btnSupplierAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupplierAdd.Click

        Dim DR_S As Data.Product.Entity_SupplierRow()

        Dim DR As Data.Product.Entity_SupplierRow

        Dim DT_S As PeopleSupplierLibrary.Data.People.EntityDataTable

        Try

            DR_S = m_DT_S.Select(m_DT_S.IdSupplierColumn.Caption & "=" & cmbSupplier.SelectedValue)

            If DR_S.Length = 0 Then

                ' The supplier's display name comes from the people library's entity record.
                DT_S = PeopleSupplierLibrary.Rules.Entity.GetSingle(cmbSupplier.SelectedValue, Nothing)

                DR = m_DT_S.NewRow

                DR.Id = m_Id
                DR.IdSupplier = cmbSupplier.SelectedValue
                DR.PeopleName = DT_S.Rows(0).Item(DT_S.NameCompleteColumn)
                DR.Price = txtSupplierPrice.Value

                m_DT_S.Rows.Add(DR)
            Else
                DR_S(0).Price = txtSupplierPrice.Value
            End If

            lvSupplier_Fill()
            ' Resets the price to 0 and returns focus to the supplier combo for the next entry.
            txtSupplierPrice.Value = 0
            cmbSupplier.Focus()

        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub

    Private Sub btnSupplierDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupplierDelete.Click

        Try

            If lvSupplier.SelectedItems.Count = 0 Then

                Dialog.Show("Nessuna riga selezionata", "Si sono verificati i seguenti errori:", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Error)

            Else

                If Dialog.Show("Sei sicuro?", "Eliminazione riga...", MessageBoxButtons.YesNo, MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Uses the same index-to-row correspondence as the details delete, which
                    ' lvSupplier_Fill preserves by iterating m_DT_S.Rows in order.
                    m_DT_S.Rows.RemoveAt(lvSupplier.SelectedItems(0).Index)
                    lvSupplier_Fill()
                End If

            End If

        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub

    Private Sub cmbSupplier_SelectedIndexChanged(ByVal e As System.EventArgs) Handles cmbSupplier.SelectedIndexChanged
        txtSupplierPrice.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the supplier list from m_DT_S, one item per supplier, with its price formatted to
    ''' two decimals.
    ''' </summary>
    Private Sub lvSupplier_Fill()

        Dim LI As ListViewItem

        Try

            lvSupplier.Items.Clear()

            For Each DR As Data.Product.Entity_SupplierRow In m_DT_S.Rows

                LI = New ListViewItem
                LI.Id = DR.IdSupplier
                LI.ImageIndex = 4
                LI.Text = DR.PeopleName
                LI.SubItems.Add(FormatNumber(DR.Price, 2))
                lvSupplier.Items.Add(LI)

            Next

        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub


    Private Sub lvSupplier_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSupplier.SelectedIndexChanged
        Try
            If lvSupplier.SelectedItems.Count > 0 Then
                cmbSupplier.SelectedValue = CType(lvSupplier.SelectedItems(0), ListViewItem).Id
                ' The price is read back from the formatted sub-item text, so it carries the
                ' two-decimal rounding made by lvSupplier_Fill.
                txtSupplierPrice.Value = lvSupplier.SelectedItems(0).SubItems(1).Text
            End If
        Catch ex As Exception
            Dialog.Show(ex)
        End Try

    End Sub

    Private Sub txtSupplierPrice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then btnSupplierAdd_Click(btnSupplierAdd, EventArgs.Empty)
    End Sub

#End Region

#End Region

#Region "Event Handlers - Others"

    ''' <summary>
    ''' Sends focus to the code field whenever the tab control gains focus.
    ''' </summary>
    Private Sub TabControl_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl.Enter
        txtCode.Focus()
    End Sub

#End Region

End Class
End Namespace
