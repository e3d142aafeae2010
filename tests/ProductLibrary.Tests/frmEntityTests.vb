Imports ProductLibrary.Rules
Imports ProductLibrary.Forms.Entity
Imports FeatureDefault = DataPLAN_SDK.Rules.Common.Feature_Entity_Default
Imports Dialog = xPlanToolkit.Windows.Form.MessageBox.Dialog

' The product list (frmEntity), shown and driven through its own search panel and buttons.
<Collection("Archive")> _
Public Class frmEntityTests
    Implements IDisposable

    ''' <summary>
    ''' The fixture is shared by every test class in the "Archive" collection, so each test starts
    ''' by resetting it rather than relying on a fresh instance.
    ''' </summary>
    Private ReadOnly fx As ArchiveFixture
    Private frm As frmEntity

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so this constructor runs Reset
    ''' before every test, and Dispose runs after it.
    ''' </summary>
    Public Sub New(ByVal fixture As ArchiveFixture)
        fx = fixture
        fx.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Answer is a shared member, so a stubbed reply set by one test would otherwise answer the
        ' dialogs of later tests.
        Dialog.Answer = Nothing
        If frm IsNot Nothing Then frm.Dispose()
    End Sub

    ''' <summary>
    ''' Passing False sets DoubleClickModify off, which puts the form in picker mode:
    ''' PickerReturnsIdAndCodeWithOK expects the New button to be hidden then.
    ''' </summary>
    Private Function Open(Optional ByVal manage As Boolean = True) As frmEntity
        frm = New frmEntity
        frm.DoubleClickModify = manage
        frm.Show()
        ' Pumps pending window messages so the form has finished showing before the test reads its
        ' list.
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Returns the first-column text of every list row in display order, so the asserted arrays
    ''' check order as well as content.
    ''' </summary>
    Private Function Codes() As String()
        Return frm.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact> _
    Public Sub SearchFieldsFilterTheList()
        ' Only A1 is expected to pass the code, quantity and price ranges set below together.
        fx.AddProduct("A1", 10, 5) : fx.AddProduct("A2", 20, 5) : fx.AddProduct("B1", 10, 50)
        Open()
        Assert.Equal({"A1", "A2", "B1"}, Codes())
        With frm.frmSearch
            .txtCode.Text = "A" : .txtDescription.Text = "Prodotto"
            .txtQuantityFrom.Text = "1" : .txtQuantityTo.Text = "10"
            .txtPriceFrom.Text = "5" : .txtPriceTo.Text = "15"
            .cmbAssembled.SelectedIndex = 2
            .btnSearch.PerformClick()
        End With
        Assert.Equal({"A1"}, Codes())
        ' The count label must follow the filtered list, not the full table.
        Assert.Equal("Prodotti: 1", frm.lblCount.Text)
    End Sub

    <Fact> _
    Public Sub SearchBySupplierAndFeature()
        PeopleSupplierLibrary.Rules.Entity.GetList(New PeopleSupplierLibrary.Rules.Entity.SearchFilter())
        ' INSERT OR REPLACE pins the supplier ids to 1 and 2 even if rows with those ids already
        ' exist, which the combo selections below depend on.
        fx.Exec("INSERT OR REPLACE INTO Entity (Id, NameComplete) VALUES (1, 'Ferramenta'), (2, 'Bulloneria')", "PeopleSupplierLibrary.mdb")
        FeatureDefault.AddNew("ProductLibrary", "Colore", 0)
        Dim red As Long = fx.AddProduct("R1")
        fx.AddProduct("G1")
        ' Only R1's feature row gets the value, so a feature search for 'Rosso' can match R1
        ' alone.
        fx.Exec("UPDATE Feature SET FeatureValue = 'Rosso' WHERE Id = " & red)
        Open()
        frm.frmSearch.cmbSupplier.SelectedValue = 1
        ' The value is typed in the feature grid, and Cerca clicked while the cell is still edited.
        Dim grid = CType(frm.frmSearch.GV_Feature.Controls(0), DataGridView)
        ' Column 1 of row 0 is the value cell of the single feature added above.
        grid.CurrentCell = grid.Rows(0).Cells(1)
        grid.BeginEdit(True)
        grid.EditingControl.Text = "Rosso"
        frm.frmSearch.btnSearch.PerformClick()
        Assert.Equal({"R1"}, Codes())
        frm.frmSearch.cmbSupplier.SelectedValue = 2
        frm.frmSearch.btnSearch.PerformClick()
        Assert.Empty(Codes())
        ' One click on Pulisci clears every field, the second supplier of the list among them.
        frm.frmSearch.btnClear.PerformClick()
        Assert.Null(frm.frmSearch.cmbSupplier.SelectedValue)
        ' With every filter cleared, both products are listed again, in code order.
        Assert.Equal({"G1", "R1"}, Codes())
    End Sub

    <Fact> _
    Public Sub TrashMovesTheSelectedProductToTheTrash()
        Dim id As Integer = fx.AddProduct("T1")
        Open().Grid_Fill(id)
        ' Any confirmation answers Yes, so the trash action runs without a modal dialog blocking
        ' the test.
        Dialog.Answer = Function(text, title) DialogResult.Yes
        frm.btnTrash.PerformClick()
        Assert.Empty(Codes())
        ' The row stays in Entity, flagged as trashed, while the list no longer shows it.
        Assert.True(CBool(fx.Exec("SELECT IsTrashed FROM Entity WHERE Id = " & id)))
    End Sub

    <Fact> _
    Public Sub StockButtonListsProductsUnderMinimalStock()
        fx.AddProduct("LOW", quantity:=1) : fx.AddProduct("OK", quantity:=5)
        Open().btnStock.PerformClick()
        Assert.Equal({"LOW"}, Codes())
        ' A second click switches the stock filter off again and restores the full list.
        frm.btnStock.PerformClick()
        Assert.Equal({"LOW", "OK"}, Codes())
    End Sub

    <Fact> _
    Public Sub PrintPreviewsTheListedProducts()
        fx.AddProduct("P1") : fx.AddProduct("Q1")
        Open().frmSearch.txtCode.Text = "P"
        frm.frmSearch.btnSearch.PerformClick()
        frm.btnPrint.PerformClick()
        ' The preview is taken as the most recently opened form, and its grid sits three
        ' containers down.
        Dim preview As Form = Application.OpenForms.Cast(Of Form).Last()
        Dim printed = CType(CType(preview.Controls(0).Controls(0).Controls(0), DataGridView).DataSource, DataTable)
        ' Closed before asserting, so a failed assertion does not leave the preview open.
        preview.Close()
        Assert.Equal({"P1"}, printed.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Code"))).ToArray())
    End Sub

    <Fact> _
    Public Sub PickerReturnsIdAndCodeWithOK()
        fx.AddProduct("X1")
        Dim id As Integer = fx.AddProduct("X2")
        Open(False)
        Assert.False(frm.btnNew.Visible)
        frm.Grid_Fill(id)
        ' OK closes the picker with DialogResult.OK and exposes the Id and Code of the filled
        ' product.
        frm.btnOK.PerformClick()
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        Assert.Equal(id, frm.Id)
        Assert.Equal("X2", frm.Code)
    End Sub

    ' The buttons below open dialogs (card, file, client prices, load/unload): their rules.
    <Fact> _
    Public Sub PhotoAndSheetAreStoredOnTheProduct()
        Dim id As Integer = fx.AddProduct("F1")
        ' The rule methods are called directly, without opening the file dialogs, to check that
        ' the bodies and extensions round-trip through GetSingle.
        Entity.ModifyFilePhotoBody(id, {1, 2, 3}, "png")
        Entity.ModifyFileSheetBody(id, {4, 5}, "pdf")
        Dim dr = CType(Entity.GetSingle(id).Rows(0), ProductLibrary.Data.Product.EntityRow)
        Assert.Equal(New Byte() {1, 2, 3}, dr.FilePhotoBody)
        Assert.Equal("pdf", dr.FileSheetExtension)
    End Sub

End Class
