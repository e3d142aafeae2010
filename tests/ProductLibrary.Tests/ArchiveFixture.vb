' A fresh archive from the shipped schema in a temp folder, made by the start's own Prepare; all
' tests share it one at a time, and each test class empties it first.
<CollectionDefinition("Archive")> _
Public Class ArchiveCollection
    Implements ICollectionFixture(Of ArchiveFixture)
End Class

Public Class ArchiveFixture
    Implements IDisposable

    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "pl-tests-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Library As ProductLibrary.Common.LibraryManager

    Public Sub New()
        Library = Host.Program.Prepare(Folder)
    End Sub

    ''' <summary>Runs SQL on the archive, or on another SQLite file of the archive folder.</summary>
    Public Function Exec(ByVal sql As String, Optional ByVal file As String = "ProductLibrary.mdb") As Object
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(Folder, file) & ";Journal Mode=WAL")
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Empties the archive's tables and the host's feature definitions.</summary>
    Public Sub Reset()
        For Each t In {"Entity", "Entity_History", "Entity_Details", "Entity_Supplier", "EntityForClient", "Category", "CategoryForClient", "CategoryForEntity", "Feature"}
            Exec("DELETE FROM " & t)
        Next
        DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList("ProductLibrary")
        Exec("DELETE FROM Feature_Entity_Default", "DataPLAN_SDK.db")
    End Sub

    '''<summary>Adds a product through the rules, with one supplier; returns its id.</summary>
    Public Function AddProduct(ByVal code As String, Optional ByVal price As Double = 10, Optional ByVal quantity As Single = 5, _
                               Optional ByVal details As ProductLibrary.Data.Product.Entity_DetailsDataTable = Nothing) As Long
        Dim dt As New ProductLibrary.Data.Product.EntityDataTable
        Dim dr = dt.NewEntityRow()
        dr.Code = code : dr.Description = "Prodotto " & code : dr.Price = price : dr.Quantity = quantity
        dr.IsAssembled = details IsNot Nothing : dr.StockMinimal = 2
        dt.Rows.Add(dr)
        Dim ds As New ProductLibrary.Data.Product.Entity_SupplierDataTable
        ds.AddEntity_SupplierRow(0, "1", "Fornitore", price / 2)
        Return ProductLibrary.Rules.Entity.AddNew(dt, If(details, New ProductLibrary.Data.Product.Entity_DetailsDataTable), ds, _
            DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList("ProductLibrary", Nothing))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            IO.Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub

End Class
