Namespace Rules
''' <summary>
''' A product's prices for single clients (table EntityForClient, keyed on Id and IdClient).
''' </summary>
Public Module EntityForClient

#Region "INSERT"
    Friend Sub AddNew(ByVal IdEntity As Integer, ByVal IdClient As Integer, ByVal Price As Double, ByVal PeopleName As String, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        ' The permission check comes before any connection is created, so if it throws, nothing is
        ' opened and nothing needs closing.
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)
        Dim Local As Boolean = False
        Try
            ' Without a caller's connection this method owns one and commits, rolls back and
            ' closes it itself. With one, all three steps are left to the caller, so several
            ' writes can share one transaction.
            If IsNothing(CommandConnection) Then
                Local = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            Dim DT As New Data.Product.EntityForClientDataTable
            Dim DR As Data.Product.EntityForClientRow = DT.NewRow
            DR.Id = IdEntity
            ' The row's IdClient holds text, so the integer id goes in through CStr.
            DR.IdClient = CStr(IdClient)
            DR.Price = Price
            DR.PeopleName = PeopleName
            DT.Rows.Add(DR)
            ' The insert runs on CommandConnection, so with a caller's connection it becomes part
            ' of that caller's transaction.
            DataPLAN_SDK.Rules.DataAccess.cmdInsert(DT, CommandConnection, False)
            ' Only a connection created here is committed. A caller's transaction stays open for
            ' the caller to finish.
            If Local Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If Local Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            ' Close runs on both the success path and the failure path, but only for the
            ' connection this method created.
            If Local Then CommandConnection.Connection.Close()
        End Try
    End Sub
#End Region
#Region "UPDATE"
    ''' <summary>
    ''' The row must exist: Rows(0) throws otherwise and nothing is written.
    ''' </summary>
    Friend Sub Modify(ByVal IdEntity As Integer, ByVal IdClient As Integer, ByVal Price As Double, ByVal PeopleName As String, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)
        Dim Local As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                Local = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            ' Reading through the same connection keeps the lookup inside the caller's
            ' transaction, so it sees rows written earlier in that transaction.
            Dim DT As Data.Product.EntityForClientDataTable = GetSingle(IdEntity, IdClient, CommandConnection)
            ' Only Price and PeopleName change. Id and IdClient stay as read, so the row handed to
            ' cmdModify still carries this product and client pair.
            DT.Rows(0).Item(DT.PriceColumn) = Price
            DT.Rows(0).Item(DT.PeopleNameColumn) = PeopleName
            DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)
            If Local Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If Local Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If Local Then CommandConnection.Connection.Close()
        End Try
    End Sub
#End Region
#Region "DELETE"
    Friend Sub Delete(ByVal IdEntity As Integer, ByVal IdClient As Integer, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        Dim DT As New Data.Product.EntityForClientDataTable
        ' Column captions serve as the SQL column names. IdEntity becomes @p0 and IdClient becomes
        ' @p1 because the ParamArray keeps their order.
        Delete(" WHERE " & DT.IdColumn.Caption & " = @p0 AND " & DT.IdClientColumn.Caption & " = @p1", CommandConnection, IdEntity, IdClient)
    End Sub

    ''' <summary>
    ''' Removes every product price of the client.
    ''' </summary>
    Friend Sub DeleteFromClient(ByVal IdClient As Long, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        Dim DT As New Data.Product.EntityForClientDataTable
        ' Filtering on the client column alone removes that client's price for every product at
        ' once.
        Delete(" WHERE " & DT.IdClientColumn.Caption & " = @p0", CommandConnection, IdClient)
    End Sub

    ' Condition names Values as @p0, @p1, ... in their order.
    Private Sub Delete(ByVal Condition As String, ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection, ByVal ParamArray Values() As Object)
        ' Deletes need Save permission, the same as inserts and updates.
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)
        Dim Local As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                Local = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            ' Condition is appended straight after the table name, so it must begin with a space
            ' and WHERE, as both callers build it. The ids travel as command parameters, not as
            ' text in the SQL.
            Setting.Archive.NewCommand(CommandConnection, "DELETE FROM " & New Data.Product.EntityForClientDataTable().TableName & Condition, Values).ExecuteNonQuery()
            If Local Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If Local Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If Local Then CommandConnection.Connection.Close()
        End Try
    End Sub
#End Region
#Region "SELECT"
    ''' <summary>
    ''' Zero for either id lists all of them.
    ''' </summary>
    Public Function GetList(ByVal IdEntity As Long, ByVal IdClient As Long) As Data.Product.EntityForClientDataTable
        Dim DT As New Data.Product.EntityForClientDataTable
        ' " WHERE 1=1" is always true, so each filter below can be added with AND whether or not
        ' another filter came before it.
        Dim Condition As String = " WHERE 1=1"
        If IdEntity > 0 Then Condition &= " AND " & DT.IdColumn.Caption & "=@p0"
        If IdClient > 0 Then Condition &= " AND " & DT.IdClientColumn.Caption & "=@p1"
        ' Both ids are always passed, so @p0 is IdEntity and @p1 is IdClient even when a filter is
        ' left out. For example, GetList(0, 7) runs WHERE 1=1 AND the client column = @p1, with
        ' @p1 = 7 and @p0 unused. Passing Nothing means this overload always opens its own
        ' connection.
        Return GetList(Condition, Nothing, IdEntity, IdClient)
    End Function

    ''' <summary>
    ''' An empty table when the client has no price for the product.
    ''' </summary>
    Public Function GetSingle(ByVal IdEntity As Integer, ByVal IdClient As Integer, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.Product.EntityForClientDataTable
        Dim DT As New Data.Product.EntityForClientDataTable
        ' Matching on both keys gives the row for this product and client pair, or no row at all.
        Return GetList(" WHERE " & DT.IdColumn.Caption & "=@p0 AND " & DT.IdClientColumn.Caption & "=@p1", CommandConnection, IdEntity, IdClient)
    End Function

    ''' <summary>
    ''' The client's price for the product, 0 when it has none.
    ''' </summary>
    Public Function GetPrice(ByVal IdEntity As Integer, ByVal IdClient As Integer, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Double
        ' Passing CommandConnection through keeps the read inside the caller's transaction when
        ' one is given.
        Dim DT As Data.Product.EntityForClientDataTable = GetSingle(IdEntity, IdClient, CommandConnection)
        If DT.Rows.Count = 0 Then Return 0
        Return CDbl(DT.Rows(0).Item(DT.PriceColumn))
    End Function

    ' Condition names Values as @p0, @p1, ... in their order.
    Private Function GetList(ByVal Condition As String, ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection, ByVal ParamArray Values() As Object) As Data.Product.EntityForClientDataTable
        ' Reads need only Read permission, unlike the Save permission the write methods check.
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
        Dim Local As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                Local = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            Dim DT As New Data.Product.EntityForClientDataTable
            ' Results always come back sorted by PeopleName. Using disposes the reader and the
            ' command before the transaction is committed.
            Using Cmd As System.Data.IDbCommand = Setting.Archive.NewCommand(CommandConnection, "SELECT * FROM " & DT.TableName & Condition & " ORDER BY " & DT.PeopleNameColumn.Caption, Values), Reader As System.Data.IDataReader = Cmd.ExecuteReader()
                DT.Load(Reader)
            End Using
            GetList = DT
            ' A local read still ends with Commit, which finishes the transaction its connection
            ' holds before the connection is closed.
            If Local Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If Local Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If Local Then CommandConnection.Connection.Close()
        End Try
    End Function
#End Region
End Module
End Namespace
