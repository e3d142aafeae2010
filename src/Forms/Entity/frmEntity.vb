Namespace Forms.Entity
Public Class frmEntity

#Region "Properties"
    ''' <summary>
    ''' The rows last loaded, which btnPrint_Click prints; each successful Grid_Fill replaces it.
    ''' </summary>
    Private m_DT As New Data.Product.EntityDataTable
    Private m_DoubleClickModify As Boolean = True
    ''' <summary>
    ''' Kept for the getter; the value that actually filters is the one written into frmSearch's
    ''' Filter.
    ''' </summary>
    Private m_IsAssembled As Boolean

    ' Id and Code of the product chosen with OK (picker use).
    Public Property Id As Integer
    Public Property Code As String = String.Empty

    ' True: the list manages the products (double click modifies). False: it is a picker and
    ' double click chooses the product.
    Public Property DoubleClickModify() As Boolean
        Get
            Return m_DoubleClickModify
        End Get
        Set(ByVal value As Boolean)
            m_DoubleClickModify = value
            ' Applied at once on set; frm_Load calls SetButtons again, when Modal already reflects
            ' how the form was shown.
            SetButtons()
        End Set
    End Property

    ' Restricts the list to assembled (or not assembled) products; the user can't change it.
    Public Property IsAssembled() As Boolean
        Get
            Return m_IsAssembled
        End Get
        Set(ByVal value As Boolean)
            m_IsAssembled = value
            ' The Boolean is stored as the text True or False, the same form ReadFilter writes, so
            ' ShowFilter selects Sì or No. Disabling the combo also keeps Pulisci from resetting
            ' it.
            frmSearch.Filter.IsAssembled = value
            frmSearch.cmbAssembled.Enabled = False
        End Set
    End Property
#End Region

#Region "New/Load/Close"
    Public Sub New()
        InitializeComponent()
        Me.Text = Rules.Setting.Common.EntityDescription
    End Sub

    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetButtons()
        ' Order matters: buttons by mode, then the fields from the filter so a preset IsAssembled
        ' shows in the combo, then the list, selecting the product whose Id the caller set before
        ' showing.
        frmSearch.ShowFilter()
        Grid_Fill(Id)
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Dispose()
    End Sub

    Private Sub SetButtons()
        ' Every editing button is visible only in manage mode.
        For Each btn As ToolStripItem In New ToolStripItem() {btnNew, btnModify, btnTrash, btnPhoto, btnSheet, btnClient, btnLoad, btnUnLoad}
            btn.Visible = m_DoubleClickModify
        Next
        ' OK shows in picker mode, and also whenever the form is modal, even in manage mode.
        btnOK.Visible = Not m_DoubleClickModify OrElse Me.Modal
    End Sub
#End Region

#Region "List"
    ' Fills the list from the search filter (or with the products under minimal stock) and
    ' selects the product with the given id.
    Public Sub Grid_Fill(ByVal id As Integer)
        ' BeginUpdate stops a repaint per item, and EndUpdate in Finally unfreezes the list even
        ' when the query throws.
        lv.BeginUpdate()
        Try
            ' With Scorta checked the search filter is ignored and only the stock list is loaded.
            If btnStock.Checked Then
                m_DT = Rules.Entity.GetListStock()
            Else
                m_DT = Rules.Entity.GetList(frmSearch.Filter, Nothing)
            End If
            lv.Items.Clear()
            For Each dr As Data.Product.EntityRow In m_DT.Rows
                Dim lvItem As New xPlanToolkit.Windows.Form.ListViewItem
                lvItem.Id = dr.Id
                lvItem.Value = dr.Code
                lvItem.Text = dr.Code
                lvItem.SubItems.Add(dr.Description)
                lvItem.SubItems.Add(dr.Quantity)
                lvItem.SubItems.Add(dr.StockMinimal)
                lvItem.SubItems.Add(FormatNumber(dr.Price, 2))
                lvItem.SubItems.Add(dr.Iva)
                lvItem.SubItems.Add(If(dr.IsAssembled, "Sì", "No"))
                lvItem.ImageIndex = If(dr.IsAssembled, 1, 0)
                ' Products under their minimum are drawn red: Quantity 3 with StockMinimal 5 is
                ' red, 5 with 5 is not.
                If dr.Quantity < dr.StockMinimal Then lvItem.ForeColor = Color.Red
                lv.Items.Add(lvItem)
                ' Selection is set after the item is added; passing 0 selects nothing unless a row
                ' has Id 0.
                If dr.Id = id Then lvItem.Selected = True
            Next
            lblCount.Text = "Prodotti: " & lv.Items.Count
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            lv.EndUpdate()
        End Try
    End Sub

    Private Function SelectedId() As Integer
        ' Throws instead of returning 0, so every action that needs a product stops in its catch
        ' and shows the message.
        If lv.SelectedItems.Count = 0 Then Throw New Exception("Nessun prodotto selezionato.")
        Return CType(lv.SelectedItems(0), xPlanToolkit.Windows.Form.ListViewItem).Id
    End Function

    Private Function SelectedIdOrZero() As Integer
        ' For refills that only want to keep the current selection: no selection gives 0, which
        ' selects nothing.
        If lv.SelectedItems.Count = 0 Then Return 0
        Return SelectedId()
    End Function

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        ' Double click, and Enter below, opens the product for editing in manage mode and confirms
        ' it like OK in picker mode.
        If m_DoubleClickModify Then btnModify.PerformClick() Else btnOK_Click(btnOK, EventArgs.Empty)
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Enter Then lv_DoubleClick(lv, EventArgs.Empty)
        ' Delete goes through btnTrash, so the confirmation still appears; PerformClick does
        ' nothing while the button is hidden in picker mode.
        If e.KeyCode = Keys.Delete Then btnTrash.PerformClick()
    End Sub

    Private Sub frmSearch_Search() Handles frmSearch.Search
        ' Refills after Cerca and keeps the selected product selected when it still matches.
        Grid_Fill(SelectedIdOrZero())
    End Sub
#End Region

#Region "MenuBar"
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Id and Code are read before DialogResult is set, so the caller finds them after OK.
            ' A modeless form is not closed by DialogResult alone, hence the Close.
            Id = SelectedId()
            Code = lv.SelectedItems(0).Text
            Me.DialogResult = DialogResult.OK
            If Not Me.Modal Then Me.Close()
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            ' ShowEntity is called with 0 here and with the selected Id in Modifica; the list is
            ' then reloaded with the old selection.
            Rules.Entity.ShowEntity(0)
            Grid_Fill(SelectedIdOrZero())
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Try
            Dim selected As Integer = SelectedId()
            Rules.Entity.ShowEntity(selected)
            ' The same Id is reselected so the edited product stays highlighted.
            Grid_Fill(selected)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnTrash_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTrash.Click
        Try
            Dim selected As Integer = SelectedId()
            If xPlanToolkit.Windows.Form.MessageBox.Dialog.Show("Sei sicuro?", "Eliminazione prodotto...", MessageBoxButtons.YesNo, xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Question) = Windows.Forms.DialogResult.Yes Then
                Rules.Entity.Trash(selected)
                ' Refilled with 0, so no product is selected afterwards.
                Grid_Fill(0)
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' Prints every row last loaded into m_DT, not just the selection, and passes the MDI
            ' parent along.
            Rules.Entity.Print(m_DT, Rules.Entity.PrintReportname.Entity, Me.MdiParent)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnStock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStock.Click
        Grid_Fill(SelectedIdOrZero())
    End Sub

    ' Stores the chosen file as the selected product's photo or sheet.
    Private Sub btnPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPhoto.Click, btnSheet.Click
        ' One handler for Foto and Scheda: the sender decides the file filter, the title and which
        ' Modify...Body call stores the file.
        Dim photo As Boolean = sender Is btnPhoto
        Try
            Dim selected As Integer = SelectedId()
            Using dlg As New OpenFileDialog
                ' Each filter ends with a Tutti i file entry, so any file can still be picked.
                dlg.Filter = If(photo, "Immagini|*.jpg;*.jpeg;*.png;*.bmp;*.gif", "Documenti|*.pdf;*.doc;*.docx;*.xls;*.xlsx;*.txt") & "|Tutti i file|*.*"
                dlg.Title = If(photo, "Foto del prodotto", "Scheda del prodotto")
                If dlg.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
                Dim body() As Byte = IO.File.ReadAllBytes(dlg.FileName)
                ' The whole file is read into memory and stored with its extension minus the dot,
                ' e.g. photo.JPG gives JPG.
                Dim extension As String = IO.Path.GetExtension(dlg.FileName).TrimStart("."c)
                If photo Then
                    Rules.Entity.ModifyFilePhotoBody(selected, body, extension)
                Else
                    Rules.Entity.ModifyFileSheetBody(selected, body, extension)
                End If
            End Using
            Grid_Fill(selected)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnClient_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClient.Click
        Try
            Dim selected As Integer = SelectedId()
            ' Using disposes the modal child once it closes; the list is then reloaded with the
            ' same product selected.
            Using frm As New frmEntityForClient(selected)
                frm.ShowDialog(Me)
            End Using
            Grid_Fill(selected)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad.Click, btnUnLoad.Click
        Try
            ' Carico and Scarico share this handler; the sender picks ActionType Load or UnLoad
            ' for frmProductAction.
            Dim action As Rules.Entity.ActionType = If(sender Is btnLoad, Rules.Entity.ActionType.Load, Rules.Entity.ActionType.UnLoad)
            Using frm As New Forms.frmProductAction(action)
                frm.ShowDialog(Me)
            End Using
            ' Quantities may have changed, so the list is reloaded keeping the selection.
            Grid_Fill(SelectedIdOrZero())
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region

#Region "Search"
    ' The search panel: each field of Rules.Entity.SearchFilter; Cerca copies them into Filter.
    Friend Class SearchPanel
        Inherits System.Windows.Forms.Panel

        ''' <summary>
        ''' Raised only after the fields are copied into Filter; the form answers it by refilling
        ''' the list.
        ''' </summary>
        Public Event Search()

        Private m_Filter As Rules.Entity.SearchFilter
        Friend txtCode As New xPlanToolkit.Windows.Form.TextBox
        Friend txtDescription As New xPlanToolkit.Windows.Form.TextBox
        Friend txtQuantityFrom As New xPlanToolkit.Windows.Form.TextBox
        Friend txtQuantityTo As New xPlanToolkit.Windows.Form.TextBox
        Friend txtPriceFrom As New xPlanToolkit.Windows.Form.TextBox
        Friend txtPriceTo As New xPlanToolkit.Windows.Form.TextBox
        Friend cmbAssembled As New xPlanToolkit.Windows.Form.ComboBox
        Friend cmbSupplier As New PeopleSupplierLibrary.Controls.ComboPeople
        Friend GV_Feature As New DataPLAN_SDK.Controls.ControlFeatureGrid
        Private tsSearch As New DataPLAN_SDK.Controls.ToolStrip
        Friend WithEvents btnSearch As New System.Windows.Forms.ToolStripButton("Cerca", My.Resources.search)
        Friend WithEvents btnClear As New System.Windows.Forms.ToolStripButton("Pulisci", My.Resources.Cancel)
        ''' <summary>
        ''' The six text boxes that Pulisci empties together and that each run the search on Enter.
        ''' </summary>
        Private m_Texts() As Control

        Public Sub New()
            Dim pnlFields As New System.Windows.Forms.Panel
            ' y goes ByRef to AddRow, which adds 26 per row: after five rows it is 134, where the
            ' supplier combo goes, the label at 162, and the panel is 180 high.
            Dim y As Integer = 4
            AddRow(pnlFields, "Codice:", y, txtCode)
            AddRow(pnlFields, "Descrizione:", y, txtDescription)
            AddRow(pnlFields, "Quantità da/a:", y, txtQuantityFrom, txtQuantityTo)
            AddRow(pnlFields, "Prezzo da/a:", y, txtPriceFrom, txtPriceTo)
            cmbAssembled.DropDownStyle = ComboBoxStyle.DropDownList
            cmbAssembled.Items.AddRange(New Object() {String.Empty, "Sì", "No"})
            AddRow(pnlFields, "Assemblato:", y, cmbAssembled)
            cmbSupplier.BtnText = "Fornitore:"
            cmbSupplier.BtnWidth = 84
            cmbSupplier.BtnTextAlign = ContentAlignment.MiddleLeft
            cmbSupplier.SetBounds(4, y, 226, 21)
            pnlFields.Controls.Add(cmbSupplier)
            pnlFields.Controls.Add(New Label With {.Text = "Caratteristiche:", .Location = New Point(4, y + 28), .AutoSize = True})
            pnlFields.Height = y + 46
            pnlFields.Dock = DockStyle.Top
            GV_Feature.Dock = DockStyle.Fill
            tsSearch.GripStyle = ToolStripGripStyle.Hidden
            tsSearch.Items.AddRange(New ToolStripItem() {btnSearch, btnClear})
            ' The grid is added before the Top controls; docking places the later ones first, so
            ' the toolbar is topmost, the fields below it and the grid fills the rest.
            Controls.Add(GV_Feature)
            Controls.Add(pnlFields)
            Controls.Add(tsSearch)
            m_Texts = New Control() {txtCode, txtDescription, txtQuantityFrom, txtQuantityTo, txtPriceFrom, txtPriceTo}
            For Each txt As Control In m_Texts
                AddHandler txt.KeyDown, AddressOf txt_KeyDown
            Next
            ' Going through the property also hands the new filter's Feature to the grid.
            Filter = New Rules.Entity.SearchFilter
        End Sub

        Private Sub AddRow(ByVal pnl As Control, ByVal caption As String, ByRef y As Integer, ByVal ParamArray fields() As Control)
            pnl.Controls.Add(New Label With {.Text = caption, .Location = New Point(4, y + 3), .Size = New Size(84, 15)})
            ' The fields share 140 pixels from x = 90 with 4-pixel gaps: one field is 140 wide,
            ' two are (140 - 4) \ 2 = 68 each, at x 90 and 162.
            Dim width As Integer = (140 - 4 * (fields.Length - 1)) \ fields.Length
            For i As Integer = 0 To fields.Length - 1
                fields(i).SetBounds(90 + i * (width + 4), y, width, 21)
                pnl.Controls.Add(fields(i))
            Next
            y += 26
        End Sub

        Public Property Filter() As Rules.Entity.SearchFilter
            Get
                Return m_Filter
            End Get
            Set(ByVal value As Rules.Entity.SearchFilter)
                m_Filter = value
                ' Setting Filter pushes its Feature into the grid, so the grid follows the filter
                ' it was given.
                GV_Feature.Features = value.Feature
            End Set
        End Property

        ' Shows the filter's values in the fields.
        Friend Sub ShowFilter()
            txtCode.Text = m_Filter.Code
            txtDescription.Text = m_Filter.Description
            txtQuantityFrom.Text = m_Filter.QuantityFrom
            txtQuantityTo.Text = m_Filter.QuantityTo
            txtPriceFrom.Text = m_Filter.PriceFrom
            txtPriceTo.Text = m_Filter.PriceTo
            ' IsAssembled is text: empty selects the blank entry, otherwise CBool picks Sì (1) or
            ' No (2); "False" gives 2.
            cmbAssembled.SelectedIndex = If(m_Filter.IsAssembled = String.Empty, 0, If(CBool(m_Filter.IsAssembled), 1, 2))
            ' IdSupplier is text as well: empty clears the combo, otherwise its number becomes the
            ' selected value, e.g. "12" selects 12.
            cmbSupplier.SelectedValue = If(m_Filter.IdSupplier = String.Empty, Nothing, CObj(CInt(m_Filter.IdSupplier)))
            GV_Feature.Features = m_Filter.Feature
        End Sub

        ' Copies the fields into the filter; the feature grid's Features ends its edit first.
        Friend Sub ReadFilter()
            m_Filter.Feature = GV_Feature.Features
            m_Filter.Code = txtCode.Text
            m_Filter.Description = txtDescription.Text
            m_Filter.QuantityFrom = txtQuantityFrom.Text
            m_Filter.QuantityTo = txtQuantityTo.Text
            m_Filter.PriceFrom = txtPriceFrom.Text
            m_Filter.PriceTo = txtPriceTo.Text
            ' Maps the index back to the text ShowFilter reads: 1 to True, 2 to False, 0 or no
            ' selection to empty.
            m_Filter.IsAssembled = If(cmbAssembled.SelectedIndex = 1, "True", If(cmbAssembled.SelectedIndex = 2, "False", String.Empty))
            Dim supplier As Object = cmbSupplier.SelectedValue
            ' No selection, DBNull and 0 all mean any supplier and are stored as empty.
            If IsNothing(supplier) OrElse IsDBNull(supplier) OrElse CStr(supplier) = "0" Then supplier = String.Empty
            m_Filter.IdSupplier = CStr(supplier)
        End Sub

        Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
            Try
                ReadFilter()
                RaiseEvent Search()
            Catch ex As Exception
                xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
            End Try
        End Sub

        Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
            For Each txt As Control In m_Texts
                txt.Text = String.Empty
            Next
            ' A combo disabled through IsAssembled keeps its value, so clearing never drops that
            ' restriction.
            If cmbAssembled.Enabled Then cmbAssembled.SelectedIndex = 0
            cmbSupplier.SelectedValue = Nothing
            ' Features are emptied in the filter itself; the other filter fields change only when
            ' the search below runs ReadFilter.
            m_Filter.Feature_Clear()
            GV_Feature.Features = m_Filter.Feature
            ' Runs the search at once, so Pulisci reloads the list with the cleared fields.
            btnSearch_Click(btnSearch, EventArgs.Empty)
        End Sub

        Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            If e.KeyCode = Keys.Enter Then btnSearch_Click(btnSearch, EventArgs.Empty)
        End Sub
    End Class
#End Region

End Class
End Namespace
