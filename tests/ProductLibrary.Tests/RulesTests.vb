Imports ProductLibrary.Rules
Imports P = ProductLibrary.Data.Product
Imports FeatureDefault = DataPLAN_SDK.Rules.Common.Feature_Entity_Default
Imports Security = DataPLAN_SDK.Rules.Security.Common
Imports HistoryAction = DataPLAN_SDK.Rules.Common.Trash.ActionType

' The product rules, called as the product card, the lists and the other plug-ins call them.
<Collection("Archive")> _
Public Class RulesTests
    Implements IDisposable

    Private ReadOnly fx As ArchiveFixture
    ''' <summary>
    ''' The plug-in name used both to look up feature defaults and to deny permissions.
    ''' </summary>
    Private Const Name As String = "ProductLibrary"

    Public Sub New(ByVal fixture As ArchiveFixture)
        fx = fixture
        fx.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Denied permissions and the user name are shared state, so they are put back here for the
        ' next test.
        Security.Denied.Clear()
        Security.UserName = Environment.UserName
    End Sub

    ' A product row as the card (frmEntity_Single) builds it.
    Private Function Card(ByVal code As String, Optional ByVal price As Double = 10, Optional ByVal qty As Single = 10, _
                          Optional ByVal assembled As Boolean = False, Optional ByVal id As Integer = 0, Optional ByVal minimal As Short = 0) As P.EntityDataTable
        ' Id 0 is a new product. The description is always "Prodotto " & code, and tests that
        ' search by description rely on it.
        Dim dt As New P.EntityDataTable
        Dim dr = dt.NewEntityRow()
        dr.Id = id : dr.Code = code : dr.Description = "Prodotto " & code : dr.IsAssembled = assembled : dr.Unit = "pz"
        dr.Quantity = qty : dr.StockMinimal = minimal : dr.StockMaximal = 100 : dr.Iva = 22
        dr.Price = price : dr.PriceByQuantity = 0 : dr.QuantityForPriceByQuantity = 0 : dr.ProductNote = ""
        dt.Rows.Add(dr)
        Return dt
    End Function

    ' Pairs of component id and quantity.
    Private Function Parts(ByVal ParamArray p() As Integer) As P.Entity_DetailsDataTable
        ' Needs an even count. For example, Parts(a, 3, b, 1) is three of a and one of b.
        Dim dt As New P.Entity_DetailsDataTable
        For i = 0 To p.Length - 1 Step 2
            dt.AddEntity_DetailsRow(0, p(i), p(i + 1), "", "", 0)
        Next
        Return dt
    End Function

    ' Pairs of supplier id and price.
    Private Function Sup(ByVal ParamArray p() As Double) As P.Entity_SupplierDataTable
        Dim dt As New P.Entity_SupplierDataTable
        For i = 0 To p.Length - 1 Step 2
            ' The supplier id is stored as text: CStr(41.0) gives "41", which is how the supplier
            ' filter and GetMax read it.
            dt.AddEntity_SupplierRow(0, CStr(p(i)), "", p(i + 1))
        Next
        Return dt
    End Function

    Private Function Add(ByVal dt As P.EntityDataTable, Optional ByVal parts As P.Entity_DetailsDataTable = Nothing, _
                         Optional ByVal suppliers As P.Entity_SupplierDataTable = Nothing, Optional ByVal features As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable = Nothing) As Integer
        ' Without suppliers, supplier 1 at price 5 is passed, because a product with no supplier
        ' is refused. Features default to the host's defaults for this plug-in.
        Return Entity.AddNew(dt, If(parts, New P.Entity_DetailsDataTable), If(suppliers, Sup(1, 5)), If(features, FeatureDefault.GetList(Name)))
    End Function

    Private Sub Modify(ByVal dt As P.EntityDataTable, Optional ByVal parts As P.Entity_DetailsDataTable = Nothing, _
                       Optional ByVal features As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable = Nothing)
        ' Modify always sends supplier 1 at 5, so a modify never changes the supplier list.
        Entity.Modify(dt, If(parts, New P.Entity_DetailsDataTable), Sup(1, 5), If(features, FeatureDefault.GetList(Name)))
    End Sub

    Private Function Qty(ByVal ParamArray ids() As Integer) As Single()
        Return ids.Select(Function(i) CSng(fx.Exec("SELECT Quantity FROM Entity WHERE Id=" & i))).ToArray()
    End Function

    Private Shared Function Col(ByVal dt As DataTable, Optional ByVal column As String = "Code") As String()
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(column))).ToArray()
    End Function

    ''' <summary>
    ''' An empty string leaves that field out of the search.
    ''' </summary>
    Private Shared Function Find(Optional ByVal code As String = "", Optional ByVal description As String = "", Optional ByVal qFrom As String = "", Optional ByVal qTo As String = "", _
                                 Optional ByVal pFrom As String = "", Optional ByVal pTo As String = "", Optional ByVal assembled As String = "", Optional ByVal supplier As String = "") As String()
        Dim s As New Entity.SearchFilter With {.Code = code, .Description = description, .QuantityFrom = qFrom, .QuantityTo = qTo, _
                                               .PriceFrom = pFrom, .PriceTo = pTo, .IsAssembled = assembled, .IdSupplier = supplier}
        Return Col(Entity.GetList(s))
    End Function

    Private Shared Function Fails(ByVal act As Action) As String
        ' The message is returned so each check can match a fragment of the rule's error text.
        Return Assert.ThrowsAny(Of Exception)(act).Message
    End Function

    <Fact> _
    Public Sub CardSavesOnlyWhatValidatedAccepts()
        Dim a = Add(Card("A"))
        Assert.Contains("un codice", Fails(Sub() Add(Card(""))))
        Assert.Contains("presente", Fails(Sub() Add(Card("A"))))
        Assert.Contains("dettaglio", Fails(Sub() Add(Card("K", assembled:=True))))
        Assert.Contains("fornitori", Fails(Sub() Add(Card("N"), suppliers:=New P.Entity_SupplierDataTable)))
        Dim b = Add(Card("B"))
        ' Giving B the code A is refused as a duplicate, while keeping its own code is accepted.
        Assert.Contains("presente", Fails(Sub() Modify(Card("A", id:=b))))
        Modify(Card("B", price:=12, id:=b))
        Assert.Equal(12.0, CDbl(fx.Exec("SELECT Price FROM Entity WHERE Id=" & b)))
        Assert.Equal("A|B", fx.Exec("SELECT group_concat(Code,'|') FROM (SELECT Code FROM Entity ORDER BY Code)"))
        ' A trashed product's code is free again.
        Entity.Trash(a)
        Add(Card("A"))
        ' The trashed A still counts as a row, next to B and the new A.
        Assert.Equal(3L, fx.Exec("SELECT COUNT(*) FROM Entity"))
    End Sub

    <Fact> _
    Public Sub ComponentsStockFollowsTheAssembledProduct()
        ' A has price 2 and stock 10. B has price 5 and stock 5.
        Dim a = Add(Card("A", price:=2, qty:=10)), b = Add(Card("B", price:=5, qty:=5))
        Dim k = Add(Card("K", qty:=2, assembled:=True), Parts(a, 3, b, 1))
        ' Two K that each take 3 A and 1 B: A goes 10 − 6 = 4 and B goes 5 − 2 = 3.
        Assert.Equal({4.0F, 3.0F}, Qty(a, b))
        ' The assembled price comes from the parts, 3 × 2 + 1 × 5 = 11, not from the card's price
        ' of 10.
        Assert.Equal(11.0, Entity.GetSingle(k).Rows(0)("Price"))
        Assert.Equal(3.0F, CSng(Entity_Details.GetSingle(k, a).Rows(0)("Quantity")))
        ' A product is never listed as its own component.
        Assert.Empty(Entity_Details.GetSingle(k, k).Rows)
        Entity.Trash(k)
        ' Trash gives the components their stock back, and UnTrash takes it again.
        Assert.Equal({10.0F, 5.0F}, Qty(a, b))
        Entity.UnTrash(k)
        Assert.Equal({4.0F, 3.0F}, Qty(a, b))
        ' Modify gives back what the old quantity (2) took, then takes for the new one (1).
        Modify(Card("K", qty:=1, assembled:=True, id:=k), Parts(a, 3, b, 1))
        ' A: 4 + 6 − 3 = 7. B: 3 + 2 − 1 = 4.
        Assert.Equal({7.0F, 4.0F}, Qty(a, b))
        Entity.Delete(k)
        ' Deleting the active K gives back 3 A and 1 B.
        Assert.Equal({10.0F, 5.0F}, Qty(a, b))
        ' A trashed product's components already have their stock back: delete gives none.
        Dim k2 = Add(Card("K2", qty:=1, assembled:=True), Parts(a, 4))
        Entity.Trash(k2)
        Entity.Delete(k2)
        Assert.Equal({10.0F}, Qty(a))
    End Sub

    <Fact> _
    Public Sub TrashListsTrashedProductsWithTheirLastDeleteDate()
        Dim a = Add(Card("A")), b = Add(Card("B"))
        Entity.Trash(a)
        ' The first trash is backdated, so the list below must show the later trash's date.
        fx.Exec("UPDATE Entity_History SET HistoryDate='2020-01-01 10:00:00' WHERE HistoryIdAction=" & HistoryAction.Trash)
        Entity.UnTrash(a)
        Entity.Trash(a)
        Entity.Trash(b)
        Entity.UnTrash(b)
        Dim t = Trash.GetList()
        Assert.Equal(a, CInt(t.Rows.Cast(Of DataRow).Single()("Id")))
        ' DeleteDate is today's, from the second trash, not the backdated one. B is untrashed and
        ' so is not listed.
        Assert.Equal(Date.Today, CDate(t.Rows(0)("DeleteDate")).Date)
        Dim h = Entity.GetHistoryList(CLng(b))
        Assert.Equal({HistoryAction.Insert, HistoryAction.Trash, HistoryAction.UnTrash}, h.Rows.Cast(Of DataRow).Select(Function(r) CType(r("HistoryIdAction"), HistoryAction)).ToArray())
    End Sub

    <Fact> _
    Public Sub UserHistoryTakesWholeDaysAndQuotedNames()
        ' The apostrophe in the name must survive the history query.
        Security.UserName = "d'Amico"
        Dim a = Add(Card("A"))
        ' Stamping 23:30 shows that a query ending on that day still takes in the whole day.
        fx.Exec("UPDATE Entity_History SET HistoryDate='2020-03-10 23:30:00'")
        Security.UserName = "rossi"
        Modify(Card("A", price:=11, id:=a))
        Dim l = Entity.GetHistoryList("d'Amico", #3/10/2020#, #3/10/2020#)
        Assert.Equal("A", l.Rows.Cast(Of DataRow).Single()("Name"))
        Assert.Equal(HistoryAction.Insert, CType(l.Rows(0)("HistoryIdAction"), HistoryAction))
        ' A range starting the next day leaves out d'Amico's insert.
        Assert.Equal(0, Entity.GetHistoryList("d'Amico", #3/11/2020#, Date.Today).Rows.Count)
        Assert.Equal(HistoryAction.Update, CType(Entity.GetHistoryList("rossi", Date.Today, Date.Today).Rows.Cast(Of DataRow).Single()("HistoryIdAction"), HistoryAction))
    End Sub

    <Fact> _
    Public Sub ClientPriceModifyNeedsTheClientsRow()
        Dim b = Add(Card("B"))
        EntityForClient.AddNew(b, 7, 6, "Rossi")
        ' EntityForClient.AddNew takes product, client id, price and name. Modify for client 8,
        ' which has no row, throws, and the table keeps only client 7.
        Assert.ThrowsAny(Of Exception)(Sub() EntityForClient.Modify(b, 8, 1, "X"))
        Assert.Equal("7", fx.Exec("SELECT group_concat(IdClient) FROM EntityForClient"))
    End Sub

    <Fact> _
    Public Sub FeaturesAreStoredFilterTheListAndFollowTheHost()
        ' Two default features for this plug-in. GetList returns one row for each, with a
        ' FeatureValue to fill.
        FeatureDefault.AddNew(Name, "Colore", 0) : FeatureDefault.AddNew(Name, "Note", 5)
        Dim f = FeatureDefault.GetList(Name)
        f.Rows(0)("FeatureValue") = "rosso" : f.Rows(1)("FeatureValue") = "per esterni"
        Dim a = Add(Card("A"), features:=f)
        ' The same table is changed after A is saved, and A keeps the values it was saved with.
        f.Rows(0)("FeatureValue") = "blu" : f.Rows(1)("FeatureValue") = "da interni"
        Dim b = Add(Card("B"), features:=f)
        Assert.Equal({"rosso", "per esterni"}, Col(Feature.GetList(a), "FeatureValue"))
        Dim s As New Entity.SearchFilter
        ' The search filter has one feature row for each default, and a value there limits the
        ' list.
        s.Feature.Rows(0)("FeatureValue") = "rosso"
        Assert.Equal({"A"}, Col(Entity.GetList(s)))
        ' Feature_Clear empties the values. "interni" still finds B's "da interni", so the match
        ' is on part of the value.
        s.Feature_Clear() : s.Feature.Rows(1)("FeatureValue") = "interni"
        Assert.Equal({"B"}, Col(Entity.GetList(s)))
        s.Feature.Rows(0)("FeatureValue") = "rosso"
        ' Both conditions must hold: no product is both "rosso" and "interni".
        Assert.Empty(Col(Entity.GetList(s)))
        f.Rows(0)("FeatureValue") = "verde"
        Modify(Card("B", id:=b), features:=f)
        Assert.Equal({"verde", "da interni"}, Col(Feature.GetList(b), "FeatureValue"))
        ' The host defines no feature any more: every stored value goes.
        fx.Exec("DELETE FROM Feature_Entity_Default", "DataPLAN_SDK.db")
        Feature.UpDateFeature()
        Assert.Equal(0L, fx.Exec("SELECT COUNT(*) FROM Feature"))
    End Sub

    <Fact> _
    Public Sub PriceForAClientIsTheLowestItCanHave()
        Dim dt = Card("A", price:=10)
        ' Above 5 pieces the price becomes 8.
        dt.Rows(0)("PriceByQuantity") = 8 : dt.Rows(0)("QuantityForPriceByQuantity") = 5
        Dim a = Add(dt)
        Category.AddNew("Rivenditori", 0.5)
        Dim cat As Integer = Category.GetList().Rows(0)("Id")
        CategoryForEntity.AddNew(a, cat)
        ' Client 3 is in the category whose discount multiplies the price by 0.5.
        CategoryForClient.AddNew(cat, 3)
        EntityForClient.AddNew(a, 3, 6, "Rossi")
        EntityForClient.AddNew(a, 4, 4, "Bianchi")
        ' At quantity 5 the price stays 10. At 6 it drops to 8, so the threshold is strictly
        ' greater.
        Assert.Equal(10.0, Entity.GetPrice(a, 0, 5))
        Assert.Equal(8.0, Entity.GetPrice(a, 0, 6))
        ' Client 3 has price 6, but the category gives 10 × 0.5 = 5, and the lower one is taken.
        Assert.Equal(5.0, Entity.GetPrice(a, 3, 1))
        ' Client 4's price of 4 beats the price of 8 by quantity.
        Assert.Equal(4.0, Entity.GetPrice(a, 4, 6))
        ' An unknown product gives −1.
        Assert.Equal(-1.0, Entity.GetPrice(a + 99, 0, 1))
        ' A product id that is not a number throws rather than running a query.
        Assert.Throws(Of FormatException)(Sub() CategoryForEntity.GetPrice("x", 3))
    End Sub

    <Fact> _
    Public Sub WritesNeedModifyOrSavePermission()
        Dim a = Add(Card("A", qty:=5))
        Security.Denied.Add(New KeyValuePair(Of String, Security.PermitionType)(Name, Security.PermitionType.Modify))
        ' With Modify denied, adding a category client throws.
        Assert.Throws(Of UnauthorizedAccessException)(Sub() CategoryForClient.AddNew(1, 3))
        Security.Denied.Add(New KeyValuePair(Of String, Security.PermitionType)(Name, Security.PermitionType.Save))
        ' With Save also denied, a stock load throws and A's stock stays at 5.
        Assert.Throws(Of UnauthorizedAccessException)(Sub() Entity.Action(Card("A", qty:=2, id:=a), Entity.ActionType.Load))
        Assert.Equal({5.0F}, Qty(a))
        Assert.Equal(0L, fx.Exec("SELECT COUNT(*) FROM CategoryForClient"))
    End Sub

    <Fact> _
    Public Sub SupplierPriceElseProductPriceAndHighestSupplierFirst()
        ' Supplier 41 exists with a name, and 42 is made absent so its name falls back.
        fx.Exec("CREATE TABLE IF NOT EXISTS Entity (Id INTEGER PRIMARY KEY AUTOINCREMENT, NameComplete, AddressComplete, PIVA); " & _
                "INSERT OR REPLACE INTO Entity VALUES (41, 'Uno', '', ''); DELETE FROM Entity WHERE Id=42", "PeopleSupplierLibrary.mdb")
        Dim a = Add(Card("A", price:=10), suppliers:=Sup(41, 4.5, 42, 6.25))
        Assert.Equal(6.25, Entity_Supplier.GetPrice(a, 42))
        ' Supplier 43 has no price for A, so the product's price of 10 is returned.
        Assert.Equal(10.0, Entity_Supplier.GetPrice(a, 43))
        Assert.Equal(-1.0, Entity_Supplier.GetPrice(a + 99, 43))
        Dim m = Entity_Supplier.GetMax(a)
        ' GetMax lists the highest price first: 42 at 6.25, then 41 at 4.5.
        Assert.Equal({"42", "41"}, Col(m, "IdSupplier"))
        ' A supplier missing from the supplier database is named "Non più presente".
        Assert.Equal({"Non più presente", "Uno"}, Col(m, "PeopleName"))
    End Sub

    <Fact> _
    Public Sub StockListHasUntrashedProductsUnderTheirMinimum()
        Add(Card("L", qty:=1, minimal:=3))
        Add(Card("O", qty:=3, minimal:=3))
        Entity.Trash(Add(Card("G", qty:=0, minimal:=3)))
        ' Only stock strictly under the minimum counts: L at 1 < 3 is listed, O at 3 = 3 is not,
        ' and the trashed G is not.
        Assert.Equal({"L"}, Col(Entity.GetListStock()))
    End Sub

    <Fact> _
    Public Sub ListFilterByEachField()
        Dim a = Add(Card("AB-1", price:=5, qty:=1.5), suppliers:=Sup(41, 1))
        Add(Card("AB-2", price:=20, qty:=8))
        Add(Card("KIT", price:=0, qty:=1, assembled:=True), Parts(a, 1))
        Entity.Trash(Add(Card("AB-3", price:=20)))
        ' The trashed AB-3 never appears, and KIT's code does not match.
        Assert.Equal({"AB-1", "AB-2"}, Find(code:="AB"))
        ' Matches "Prodotto KIT" whatever the case.
        Assert.Equal({"KIT"}, Find(description:="kit"))
        ' KIT took one AB-1, so AB-1 is at 1.5 − 1 = 0.5. Both 0.5 and KIT's 1 fall in the range,
        ' so both ends are included.
        Assert.Equal({"AB-1", "KIT"}, Find(qFrom:="0,5", qTo:="1"))
        ' KIT's price comes from its part, 1 × 5 = 5, so only AB-2 at 20 is in range.
        Assert.Equal({"AB-2"}, Find(code:="AB", pFrom:="10", pTo:="30"))
        Assert.Equal({"KIT"}, Find(assembled:="True"))
        ' Only AB-1 has supplier 41. The others got supplier 1 by default.
        Assert.Equal({"AB-1"}, Find(supplier:="41"))
        ' A price bound that is not a number throws a FormatException.
        Assert.Throws(Of FormatException)(Sub() Find(pFrom:="1 OR 1=1", pTo:="2"))
    End Sub

End Class
