Imports ProductLibrary.Forms
Imports ProductLibrary.Forms.Entity
Imports Dialog = xPlanToolkit.Windows.Form.MessageBox.Dialog
Imports Choose = xPlanToolkit.Windows.Form.MultiChooseDialog.Dialog
Imports ActionType = ProductLibrary.Rules.Entity.ActionType

' The product card, client prices, stock load/unload and the product combo, driven through their own controls.
<Collection("Archive")> _
Public Class ProductScreensTests
    Implements IDisposable

    Private ReadOnly fx As ArchiveFixture
    Private ReadOnly errors As New List(Of String)
    Private ReadOnly shown As New List(Of Form)

    ''' <summary>
    ''' xUnit builds a new instance for every test, so the shared fixture is reset and the dialog
    ''' hook is installed again before each test.
    ''' </summary>
    Public Sub New(ByVal fixture As ArchiveFixture)
        fx = fixture
        fx.Reset()
        ' Every question answered Yes; errors the forms catch and show are kept for the asserts.
        Dialog.Answer = Function(text, title)
                            If title = "Si sono verificati i seguenti errori:" Then errors.Add(text)
                            Return DialogResult.Yes
                        End Function
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both hooks are cleared so the next test in the collection does not answer with this
        ' instance's lambdas. Choose.Answer is set only by the load/unload test.
        Dialog.Answer = Nothing
        Choose.Answer = Nothing
        For Each f In shown
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' The form is recorded so Dispose closes it. DoEvents lets the form's Load work run before the
    ''' test touches its controls. The generic return keeps the concrete type, so callers reach the
    ''' form's own controls.
    ''' </summary>
    Private Function Show(Of T As Form)(ByVal frm As T) As T
        shown.Add(frm)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    <Fact> _
    Public Sub CardSavesAnAssembledProductWithSupplierAndModifiesIt()
        ' The result is discarded. Only the call itself matters here, made before the raw INSERT
        ' into the supplier database.
        PeopleSupplierLibrary.Rules.Entity.GetList(New PeopleSupplierLibrary.Rules.Entity.SearchFilter())
        fx.Exec("INSERT OR REPLACE INTO Entity (Id, NameComplete) VALUES (1, 'FERRAMENTA')", "PeopleSupplierLibrary.mdb")
        ' Price 4 and stock 10, judging by the asserts below: 3 parts give a card price of 3 × 4 =
        ' 12, and a stock of 10 − 2 × 3 = 4 after saving.
        Dim part As Long = fx.AddProduct("PART", 4, 10)
        Dim card = Show(New frmEntity_Single(0))
        card.txtCode.Text = "ASM" : card.txtDescription.Text = "ASSEMBLATO" : card.txtUnit.Text = "PZ"
        card.txtQuantity.Value = "2"
        card.chkIsAssembled.Checked = True
        card.cmbDetailsCode.SelectedValue = CInt(part)
        card.txtDetailsQuantity.Value = "3"
        card.btnDetailsAdd.PerformClick()
        ' Adding the detail sets the assembled price from its components: 3 × 4 = 12.
        Assert.Equal(12.0, CDbl(card.txtPrice.Value))
        card.TabControl.SelectedTab = card.TabPageSupplier
        card.cmbSupplier.SelectedValue = 1
        card.txtSupplierPrice.Value = "5"
        card.btnSupplierAdd.PerformClick()
        card.btnSave.PerformClick()
        Assert.Empty(errors)
        Dim id As Long = CLng(fx.Exec("SELECT Id FROM Entity WHERE Code = 'ASM'"))
        Assert.True(CBool(fx.Exec("SELECT IsAssembled FROM Entity WHERE Id = " & id)))
        ' The supplier id is compared as text.
        Assert.Equal(5.0, CDbl(fx.Exec("SELECT Price FROM Entity_Supplier WHERE IdSupplier = '1' AND Id = " & id)))
        ' Saving two assembled products that each take three parts removes 6 from the part's stock
        ' of 10.
        Assert.Equal(4.0, CDbl(fx.Exec("SELECT Quantity FROM Entity WHERE Id = " & part)))

        ' The card is reopened from the stored id, so the fields and both lists below come from
        ' the database.
        card = Show(New frmEntity_Single(id))
        Assert.Equal({"ASM", "ASSEMBLATO", "2"}, {card.txtCode.Text, card.txtDescription.Text, card.txtQuantity.Text})
        Assert.Equal({"PART"}, card.lvDetails.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.Equal({"FERRAMENTA"}, card.lvSupplier.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        card.txtDescription.Text = "CAMBIATO"
        card.btnSave.PerformClick()
        Assert.Empty(errors)
        Assert.Equal("CAMBIATO", fx.Exec("SELECT Description FROM Entity WHERE Id = " & id))
        ' A modify with the same quantity gives back 6 and takes 6 again, so the stock stays at 4.
        Assert.Equal(4.0, CDbl(fx.Exec("SELECT Quantity FROM Entity WHERE Id = " & part)))
        ' Exactly one history row carries the new description, so the save wrote one history entry
        ' for this change.
        Assert.Equal(1L, fx.Exec("SELECT COUNT(*) FROM Entity_History WHERE Description = 'CAMBIATO' AND Id = " & id))
    End Sub

    <Fact> _
    Public Sub ClientPricesAreAddedChangedAndDeleted()
        PeopleClientLibrary.Rules.Entity.GetList(New PeopleClientLibrary.Rules.Entity.SearchFilter())
        ' Both clients get fixed ids, so the combo can be set to 2 and the price is stored under
        ' IdClient 2.
        fx.Exec("INSERT OR REPLACE INTO Entity (Id, NameComplete) VALUES (1, 'Rossi'), (2, 'Bianchi')", "PeopleClientLibrary.mdb")
        Dim id As Long = fx.AddProduct("P1")
        Dim frm = Show(New frmEntityForClient(id))
        frm.cmbClient.SelectedValue = 2
        frm.txtPrice.Value = "8"
        frm.btnAdd.PerformClick()
        Assert.Equal(8.0, CDbl(fx.Exec("SELECT Price FROM EntityForClient WHERE IdClient = 2 AND Id = " & id)))
        Assert.Equal("Bianchi", frm.lv.Items(0).Text)
        ' With the row selected, Add changes that client's price instead of adding a row, so the
        ' table still holds one row at 7.
        frm.lv.Items(0).Selected = True
        frm.txtPrice.Value = "7"
        frm.btnAdd.PerformClick()
        Assert.Equal(7.0, CDbl(fx.Exec("SELECT Price FROM EntityForClient WHERE IdClient = 2 AND Id = " & id)))
        Assert.Equal(1L, fx.Exec("SELECT COUNT(*) FROM EntityForClient"))
        frm.lv.Items(0).Selected = True
        ' The delete confirmation is answered Yes by the hook, which is why the row goes.
        frm.btnDelete.PerformClick()
        Assert.Empty(errors)
        Assert.Equal(0L, fx.Exec("SELECT COUNT(*) FROM EntityForClient"))
        Assert.Equal(0, frm.lv.Items.Count)
    End Sub

    ' Looks a code up as the form does when the code box is left, then adds it with a quantity.
    Private Sub AddLine(ByVal frm As frmProductAction, ByVal code As String, ByVal quantity As String)
        frm.txtProductCode.Text = code
        ' ValidateChildren raises the Validating events, so the form looks the typed code up
        ' before the quantity is entered.
        frm.ValidateChildren()
        frm.txtProductQuantity.Value = quantity
        frm.btnProductAdd.PerformClick()
    End Sub

    <Fact> _
    Public Sub LoadAndUnloadSaveTheListAtOnce()
        ' Both products start with a stock of 5. Load adds and unload subtracts from this.
        Dim a As Long = fx.AddProduct("A", quantity:=5), b As Long = fx.AddProduct("B", quantity:=5)
        Dim frm = Show(New frmProductAction(ActionType.Load))
        AddLine(frm, "A", "3") : AddLine(frm, "B", "2")
        Assert.Equal(2, frm.lv.Items.Count)
        ' A clicked row comes back for editing; "Sostituisci" keeps the typed price. Add again with
        ' the emptied fields, or with code and description cleared by hand, only shows an error.
        frm.lv.Items(0).Selected = True
        ' Control.OnClick is protected, so it is called through reflection to raise the list's
        ' Click handlers, as a mouse click on the selected row would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.lv, {EventArgs.Empty})
        Assert.Equal("3", frm.txtProductQuantity.Value)
        frm.txtProductPrice.Value = "12"
        ' From here on every multi-choose dialog returns its first choice.
        Choose.Answer = Function(d) 0
        frm.btnProductAdd.PerformClick()
        frm.btnProductAdd.PerformClick()
        frm.txtProductCode.Text = "A" : frm.ValidateChildren()
        frm.txtProductCode.Text = "" : frm.txtProductDescription.Text = "" : frm.ValidateChildren()
        frm.btnProductAdd.PerformClick()
        ' The two errors are the Add with emptied fields and the Add after code and description
        ' were cleared. The list is cleared so the unload part can assert none.
        Assert.Equal(2, errors.Count) : errors.Clear()
        Assert.Equal({"Prodotto A", FormatNumber(12, 2), "3"}, {frm.lv.Items(0).SubItems(1).Text, frm.lv.Items(0).SubItems(2).Text, frm.lv.Items(0).SubItems(3).Text})
        ' Before Save nothing reaches the database, so A is still at 5.
        Assert.Equal(5.0, CDbl(fx.Exec("SELECT Quantity FROM Entity WHERE Id = " & a)))
        frm.btnSave.PerformClick()
        ' The whole list is written on Save: A goes 5 + 3 = 8 and B goes 5 + 2 = 7.
        Assert.Equal({8.0, 7.0}, {CDbl(fx.Exec("SELECT Quantity FROM Entity WHERE Id = " & a)), CDbl(fx.Exec("SELECT Quantity FROM Entity WHERE Id = " & b))})
        frm = Show(New frmProductAction(ActionType.UnLoad))
        AddLine(frm, "A", "6")
        frm.btnSave.PerformClick()
        Assert.Empty(errors)
        ' Unloading 6 from A's 8 leaves 2.
        Assert.Equal(2.0, CDbl(fx.Exec("SELECT Quantity FROM Entity WHERE Id = " & a)))
    End Sub

    <Fact> _
    Public Sub ComboProductListsSelectsAndRequeries()
        Dim a As Long = fx.AddProduct("A1"), b As Long = fx.AddProduct("B1")
        Dim combo As New ProductLibrary.Controls.ComboProduct
        Dim host = Show(New Form)
        ' The combo holds both products once it sits on a form.
        host.Controls.Add(combo)
        Assert.Equal(2, combo.cmb.Items.Count)
        combo.SelectedValue = b
        ' SelectedValue comes back as an Integer although the id is a Long. The shown name is the
        ' description AddProduct gives.
        Assert.Equal({CObj(CInt(b)), "Prodotto B1"}, {combo.SelectedValue, CObj(combo.SelectedName)})
        combo.SelectedValue = b + 99
        ' An id with no product leaves nothing selected.
        Assert.Null(combo.SelectedValue)
        combo.SelectedName = "Prodotto A1"
        Assert.Equal(CInt(a), CInt(combo.SelectedValue))
        ' InsertRowEmpty puts a blank item before the products.
        combo.InsertRowEmpty = True
        Assert.Equal({"", "Prodotto A1", "Prodotto B1"}, combo.cmb.Items.Cast(Of Object).Select(Function(i) combo.cmb.GetItemText(i)).ToArray())
        fx.AddProduct("C1")
        ' ReQuery reads the products again and keeps the blank first row.
        combo.ReQuery()
        Assert.Equal({"", "Prodotto A1", "Prodotto B1", "Prodotto C1"}, combo.cmb.Items.Cast(Of Object).Select(Function(i) combo.cmb.GetItemText(i)).ToArray())
    End Sub

End Class
