Imports ProductLibrary.Forms.Category
Imports Dialog = xPlanToolkit.Windows.Form.MessageBox.Dialog

' The category screens and ComboProductCategory, driven through their
' controls. Every message box is answered Yes and recorded, so an error shows up in the list.
<Collection("Archive")> _
Public Class frmCategoryTests
    Implements IDisposable

    Private ReadOnly fx As ArchiveFixture
    Private ReadOnly messages As New List(Of String)

    Public Sub New(ByVal fixture As ArchiveFixture)
        fx = fixture
        fx.Reset()
        ' Every message is recorded whatever its title and answered Yes, so any unexpected error
        ' fails the Empty checks.
        Dialog.Answer = Function(text, title)
                            messages.Add(text)
                            Return DialogResult.Yes
                        End Function
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dialog.Answer = Nothing
    End Sub

    Private Function AddCategory(ByVal description As String) As Long
        ' Returns the new id through last_insert_rowid. The description goes straight into the
        ' SQL, so it must hold no quote.
        Return fx.Exec("INSERT INTO Category(Description,Discount) VALUES ('" & description & "',0.9); SELECT last_insert_rowid()")
    End Function

    Private Shared Function Texts(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Sub Check(ByVal lv As ListView, ByVal text As String)
        ' First throws if no item has that text.
        lv.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = text).Checked = True
    End Sub

    ' Types into the search grid's n-th box, as a user filtering the list would.
    Private Shared Sub Filter(ByVal grid As Control, ByVal n As Integer, ByVal text As String)
        grid.Controls(0).Controls.OfType(Of TextBox)().ElementAt(n).Text = text
    End Sub

    <Fact> _
    Public Sub CategoryFormAddsModifiesDeletesAndPicks()
        Using frm As New frmCategory
            frm.Show()
            frm.txtDescription.Text = "Rivenditori" : frm.txtDiscount.Value = CStr(0.9)
            frm.btnAdd.PerformClick()
            Assert.Equal({"Rivenditori"}, Texts(frm.lv))

            frm.lv.Items(0).Selected = True
            frm.txtDescription.Text = "Grossisti" : frm.txtDiscount.Value = CStr(0.8)
            frm.btnModify.PerformClick()
            Assert.Equal({"Grossisti"}, Texts(frm.lv))
            ' Compared to 5 decimal places.
            Assert.Equal(0.8, CDbl(fx.Exec("SELECT Discount FROM Category")), 5)

            frm.DoubleClickModify = False
            frm.lv.Items(0).Selected = True
            ' With an item selected, Select sets the form's Id to that category and closes with
            ' OK.
            frm.btnSelect.PerformClick()
            Assert.Equal(CLng(fx.Exec("SELECT Id FROM Category")), frm.Id)
            Assert.Equal(DialogResult.OK, frm.DialogResult)

            frm.lv.Items(0).Selected = True
            frm.btnDelete.PerformClick()
            Assert.Empty(frm.lv.Items)
            ' The delete asks "Sei sicuro?" once. The Yes answer lets it go on, and no other
            ' message appears.
            Assert.Equal({"Sei sicuro?"}, messages.ToArray())
        End Using
    End Sub

    <Fact> _
    Public Sub CategoryForClientFiltersAddsAndRemoves()
        PeopleClientLibrary.Rules.Entity.GetList(New PeopleClientLibrary.Rules.Entity.SearchFilter())
        ' Only these two clients exist, in this order, for the list on the left.
        fx.Exec("DELETE FROM Entity; INSERT INTO Entity(NameComplete,AddressComplete,PIVA) VALUES ('Rossi Mario','Via Roma 1','0123'),('Bianchi Srl','Corso Italia 5','0456')", "PeopleClientLibrary.mdb")
        Using frm As New frmCategoryForClient(AddCategory("Rivenditori"))
            frm.Show()
            Assert.Equal({"Rossi Mario", "Bianchi Srl"}, Texts(frm.lvClient))
            ' Box 1 matches the address: "Italia" finds Bianchi's "Corso Italia 5".
            Filter(frm.srcGrid, 1, "Italia")
            Assert.Equal({"Bianchi Srl"}, Texts(frm.lvClient))

            Check(frm.lvClient, "Bianchi Srl")
            ' Adding moves the checked client from the free list to the category's list.
            frm.btnAdd.PerformClick()
            Assert.Equal({"Bianchi Srl"}, Texts(frm.lvCategoryForClient))
            Assert.Empty(frm.lvClient.Items)

            Check(frm.lvCategoryForClient, "Bianchi Srl")
            ' Removing empties the category's list and its table.
            frm.btnRemove.PerformClick()
            Assert.Empty(frm.lvCategoryForClient.Items)
            Assert.Equal(0L, fx.Exec("SELECT COUNT(*) FROM CategoryForClient"))
        End Using
        Assert.Empty(messages)
    End Sub

    <Fact> _
    Public Sub CategoryForEntityFiltersAddsAndRemoves()
        fx.AddProduct("A1") : fx.AddProduct("B2")
        Using frm As New frmCategoryForEntity(AddCategory("Rivenditori"))
            frm.Show()
            Assert.Equal({"A1", "B2"}, Texts(frm.lvEntity))
            ' Box 0 matches the code: "B" keeps only B2.
            Filter(frm.srcGrid, 0, "B")
            Assert.Equal({"B2"}, Texts(frm.lvEntity))

            Check(frm.lvEntity, "B2")
            frm.btnAdd.PerformClick()
            Assert.Equal({"B2"}, Texts(frm.lvCategoryForEntity))
            Assert.Empty(frm.lvEntity.Items)

            Check(frm.lvCategoryForEntity, "B2")
            frm.btnRemove.PerformClick()
            Assert.Empty(frm.lvCategoryForEntity.Items)
            Assert.Equal(0L, fx.Exec("SELECT COUNT(*) FROM CategoryForEntity"))
        End Using
        Assert.Empty(messages)
    End Sub

    <Fact> _
    Public Sub ComboProductCategoryListsSelectsAndReQueries()
        Dim idB As Long = AddCategory("Rivenditori")
        Dim idA As Long = AddCategory("Grossisti")
        Using host As New Form
            Dim combo As New ProductLibrary.Controls.ComboProductCategory
            host.Controls.Add(combo)
            ' Two categories are listed once the combo is on a form.
            Assert.Equal(2, combo.cmb.Items.Count)

            combo.SelectedValue = idB
            Assert.Equal("Rivenditori", combo.SelectedName)
            combo.SelectedValue = idB + 99
            ' An unknown id leaves nothing selected.
            Assert.Null(combo.SelectedValue)
            combo.SelectedName = "Grossisti"
            Assert.Equal(idA, CLng(combo.SelectedValue))

            AddCategory("Privati")
            ' The third category appears only after ReQuery.
            combo.ReQuery()
            Assert.Equal(3, combo.cmb.Items.Count)
            combo.SelectedName = "Privati"
            Assert.Equal("Privati", combo.SelectedName)
        End Using
    End Sub

End Class
