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
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(Folder, file))
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Empties the archive's tables.</summary>
    Public Sub Reset()
        For Each t In {"Entity", "Entity_History", "Entity_Details", "Entity_Supplier", "EntityForClient", "Category", "CategoryForClient", "CategoryForEntity", "Feature"}
            Exec("DELETE FROM " & t)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            IO.Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub

End Class
