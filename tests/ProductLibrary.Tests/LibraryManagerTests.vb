Imports Security = DataPLAN_SDK.Rules.Security.Common

' The host's calls, through the LibraryManager that the start creates and registers.
<Collection("Archive")> _
Public Class LibraryManagerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of this class for every Fact, so the constructor's Reset
    ''' empties the shared archive before each test, and no test depends on rows left by another.
    ''' </summary>
    Private ReadOnly fx As ArchiveFixture
    Private ReadOnly mgr As ProductLibrary.Common.LibraryManager
    Private Const Name As String = "ProductLibrary"

    Public Sub New(ByVal fixture As ArchiveFixture)
        fx = fixture
        fx.Reset()
        mgr = fx.Library
    End Sub

    ''' <summary>
    ''' Tests change the shared Security state: MenuHasTheEntriesOnlyWithViewPermission adds a
    ''' denied View, and UserHistoryBetweenTwoDates sets a user name. Restoring both here keeps that
    ''' state out of the tests that run later.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Security.Denied.Clear()
        Security.UserName = Environment.UserName
    End Sub

    <Fact> _
    Public Sub MenuHasTheEntriesOnlyWithViewPermission()
        Dim items = mgr.GetMenuItemList(New Version(1, 0))
        Assert.Equal({"Gestione magazzino", "Magazzino", "Listini", "Categorie"}, items.Select(Function(i) i.Text).ToArray())
        Assert.Equal({Name, Name, "Listino", "Category"}, items.Select(Function(i) i.Value).ToArray())
        Assert.Equal("1.0.0.4", items(1).DBVersion)
        Assert.NotNull(mgr.GetTabPageOptions())
        ' Denying View on "ProductLibrary" alone leaves just one of the four menu entries and
        ' removes the options page.
        Security.Denied.Add(New KeyValuePair(Of String, Security.PermitionType)(Name, Security.PermitionType.View))
        Assert.Single(mgr.GetMenuItemList(New Version(1, 0)))
        Assert.Null(mgr.GetTabPageOptions())
    End Sub

    <Fact> _
    Public Sub LicenceRefusesSoNothingOpens()
        ' Each False expected here matches the toolkit's License.Check, which returns False
        ' whatever it is given. A refused value must also leave the stored number as it was.
        Dim before As String = mgr.LicenseGetNumber()
        Assert.False(mgr.LicenseSetValue(Name, "1234-5678"))
        Assert.Equal(before, mgr.LicenseGetNumber())
        Assert.False(mgr.LicenseCheck(False))
        For Each value In {Name, "Listino", "Category"}
            Assert.Null(mgr.MenuItemClick(value))
        Next
        ' AddProduct runs before EntityModify, so the product exists. The None result comes from
        ' the refused licence, not from a missing row.
        Assert.Equal(DialogResult.None, mgr.EntityModify(Name, DataPLAN_SDK.EnumEntitySubType.Entity, fx.AddProduct("A1")))
    End Sub

    <Fact> _
    Public Sub TrashRestoreAndDeleteAProduct()
        Dim id As Long = fx.AddProduct("T1")
        Assert.Equal(DialogResult.OK, mgr.EntityTrash(Name, DataPLAN_SDK.EnumEntitySubType.Entity, id))
        Dim trash = mgr.TrashGetList()
        Assert.Equal(id, CLng(trash.Rows(0)("Id")))
        ' Only the date part is compared, because DeleteDate also carries the time of the trash
        ' call.
        Assert.Equal(Date.Today, CDate(trash.Rows(0)("DeleteDate")).Date)
        mgr.TrashUndo(Name, DataPLAN_SDK.EnumEntitySubType.Entity, id)
        Assert.Equal(0, mgr.TrashGetList().Rows.Count)
        Assert.False(CBool(fx.Exec("SELECT IsTrashed FROM Entity WHERE Id=" & id)))
        mgr.EntityDelete(Name, DataPLAN_SDK.EnumEntitySubType.Entity, id)
        ' fx.Exec returns the scalar as Object, which is why the literals are Long (0L, 9L): they
        ' must equal SQLite's 64-bit integer results.
        Assert.Equal(0L, fx.Exec("SELECT COUNT(*) FROM Entity"))
    End Sub

    <Fact> _
    Public Sub DeletingAClientDropsItsPriceRows()
        Dim id As Long = fx.AddProduct("C1")
        ProductLibrary.Rules.EntityForClient.AddNew(id, 7, 8.5, "Rossi", Nothing)
        ProductLibrary.Rules.EntityForClient.AddNew(id, 9, 9.5, "Bianchi", Nothing)
        ' With EntityForClient as the subtype, the id is read as a client id (7), not a product
        ' id. After the delete, only client 9's price row should remain, so the first scalar is 9.
        mgr.EntityDelete(Name, DataPLAN_SDK.EnumEntitySubType.EntityForClient, 7)
        Assert.Equal(9L, fx.Exec("SELECT IdClient FROM EntityForClient"))
    End Sub

    <Fact> _
    Public Sub UserHistoryBetweenTwoDates()
        Security.UserName = "mario"
        fx.AddProduct("H1")
        Security.UserName = "anna"
        fx.AddProduct("H2")
        ' A range of Today to Today includes today's rows. An empty user name returns every user's
        ' rows (two here), and a range ending yesterday returns none.
        Dim rows = mgr.HystoryGetList("mario", Date.Today, Date.Today)
        Assert.Equal("H1", rows.Rows.Cast(Of DataRow).Single()("Name"))
        Assert.Equal(2, mgr.HystoryGetList("", Date.Today, Date.Today).Rows.Count)
        Assert.Equal(0, mgr.HystoryGetList("", Date.Today.AddDays(-9), Date.Today.AddDays(-1)).Rows.Count)
    End Sub

    <Fact> _
    Public Sub RelationShipCheckListsTheProductsOfASupplierOrAClient()
        Dim id As Long = fx.AddProduct("R1")
        ProductLibrary.Rules.EntityForClient.AddNew(id, 4, 8.5, "Rossi", Nothing)
        ' AddProduct always adds supplier "1", so supplier 1 finds R1 by its description. Client 4
        ' has a price row and client 5 has none, and an unknown library name returns an empty
        ' table.
        Dim bySupplier = mgr.RelationShipCheck("PeopleSupplierLibrary", 0, 1)
        Assert.Equal("Prodotto R1", bySupplier.Rows(0)("EntityInfo"))
        Assert.Equal(1, mgr.RelationShipCheck("PeopleClientLibrary", 0, 4).Rows.Count)
        Assert.Equal(0, mgr.RelationShipCheck("PeopleClientLibrary", 0, 5).Rows.Count)
        Assert.Equal(0, mgr.RelationShipCheck("Other", 0, 1).Rows.Count)
    End Sub

    <Fact> _
    Public Sub UpDateFeatureDropsValuesOfFeaturesNoLongerDefined()
        Dim kept As Long = DataPLAN_SDK.Rules.Common.Feature_Entity_Default.AddNew(Name, "Colore", 0)
        Dim id As Long = fx.AddProduct("F1")
        ProductLibrary.Rules.Feature.AddNew(id, kept, "rosso", Nothing)
        ' Id 999 has no definition, because Reset emptied Feature_Entity_Default. After
        ' UpDateFeature, only "rosso" is left among the non-empty values, whether the old row is
        ' deleted or blanked. Otherwise the result would be "rosso,vecchio".
        ProductLibrary.Rules.Feature.AddNew(id, 999, "vecchio", Nothing)
        mgr.UpDateFeature()
        Assert.Equal("rosso", fx.Exec("SELECT group_concat(FeatureValue) FROM Feature WHERE FeatureValue<>''"))
    End Sub

End Class
