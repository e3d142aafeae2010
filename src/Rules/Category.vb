' Creates, updates, deletes and reads category records (a description and a discount) through the
' shared data-access helpers, after checking permission on EntityName: Modify for writes, Read for
' reads. Every method takes an optional CommandConnection. Without one it opens a connection on
' Archive.StringConnection, commits on success, rolls back and rethrows on any exception, and
' closes in Finally. With one supplied, commit, rollback and closing are left to the caller, so
' several calls can share one transaction, as Modify does with GetSingle.
Imports DataPLAN_SDK.Rules.DataAccess
Imports DataPLAN_SDK.Rules.Security
Imports Common = DataPLAN_SDK.Rules.Security.Common
Imports xPlanToolkit
Imports ProductLibrary.Rules.Setting
Imports ProductLibrary.Data.Product

Namespace Rules
  Public Module Category
#Region "INSERT"
    ''' <summary>
    ''' Builds a one-row CategoryDataTable from the arguments and hands the whole table to
    ''' cmdInsert, so the row must be added to the table first.
    ''' </summary>
    Friend Sub [AddNew](ByVal Description As String, _
                        ByVal Discount As Single, _
                        Optional ByVal CommandConnection As CommandConnection = Nothing)
      HavePermission(EntityName, PermitionType.Modify)
      ' True only when this method opened the connection; it decides whether Commit, Rollback and
      ' Close run here.
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If
        Dim DataTable As New CategoryDataTable
        Dim DataRow As CategoryRow = DataTable.NewRow

        With DataRow
          .Description = Description
          .Discount = Discount
        End With
        DataTable.Rows.Add(DataRow)

        cmdInsert(DataTable, CommandConnection, False)
        If isLocalTransaction Then CommandConnection.Transaction.Commit()
        ' Exit Sub still runs Finally, so a locally opened connection is closed after the commit.
        Exit Sub
      Catch ex As Exception
        If isLocalTransaction Then CommandConnection.Transaction.Rollback()
        Throw ex
      Finally
        If isLocalTransaction Then CommandConnection.Connection.Close()
      End Try
    End Sub
#End Region
#Region "UPDATE"
    ''' <summary>
    ''' Reads the current row through GetSingle on the same connection, so that read joins this
    ''' transaction and does not commit it; the two columns are then overwritten and cmdModify
    ''' writes the table back.
    ''' </summary>
    Friend Sub [Modify](ByVal Id As Long, _
                        ByVal Description As String, _
                        ByVal Discount As Single, _
                        Optional ByVal CommandConnection As CommandConnection = Nothing)
      HavePermission(EntityName, PermitionType.Modify)
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If
        Dim DataTable As CategoryDataTable = GetSingle(Id, CommandConnection)

        ' An unknown Id leaves the table empty, Rows(0) throws, and a local transaction is rolled
        ' back before the exception is rethrown.
        DataTable.Rows(0).Item(DataTable.DescriptionColumn) = Description
        DataTable.Rows(0).Item(DataTable.DiscountColumn) = Discount

        cmdModify(DataTable, CommandConnection)

        If isLocalTransaction Then CommandConnection.Transaction.Commit()
        Exit Sub
      Catch ex As Exception
        If isLocalTransaction Then CommandConnection.Transaction.Rollback()
        Throw ex
      Finally
        If isLocalTransaction Then CommandConnection.Connection.Close()
      End Try
    End Sub
#End Region
#Region "DELETE"
    Friend Sub [Delete](ByVal Id As Integer, Optional ByVal CommandConnection As CommandConnection = Nothing)
      HavePermission(EntityName, PermitionType.Modify)
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If
        Dim DataTable As New CategoryDataTable
        ' The condition is built from the Id column's Caption, e.g. Id 7 gives " WHERE <caption> =
        ' 7".
        cmdDelete(DataTable.TableName, " WHERE " & DataTable.IdColumn.Caption & " = " & Id, CommandConnection)
        If isLocalTransaction Then CommandConnection.Transaction.Commit()
        Exit Sub
      Catch ex As Exception
        If isLocalTransaction Then CommandConnection.Transaction.Rollback()
        Throw ex
      Finally
        If isLocalTransaction Then CommandConnection.Connection.Close()
      End Try
    End Sub
#End Region
#Region "SELECT"
    Friend Function [GetList](Optional ByVal CommandConnection As CommandConnection = Nothing) As CategoryDataTable
      HavePermission(EntityName, PermitionType.Read)
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If
        Dim DT As New CategoryDataTable
        ' The DescriptionColumn Caption serves as the SQL column name for ordering.
        Dim cmd As String = "SELECT * FROM " & DT.TableName & " Order By " & DT.DescriptionColumn.Caption
        [GetList] = cmdSelect(DT, cmd, CommandConnection)
        If isLocalTransaction Then CommandConnection.Transaction.Commit()
      Catch ex As Exception
        If isLocalTransaction Then CommandConnection.Transaction.Rollback()
        Throw ex
      Finally
        If isLocalTransaction Then CommandConnection.Connection.Close()
      End Try
    End Function

    Friend Function [GetSingle](ByVal Id As Long, _
                                Optional ByVal CommandConnection As CommandConnection = Nothing) As CategoryDataTable
      HavePermission(EntityName, PermitionType.Read)
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If
        Dim DT As New CategoryDataTable
        Dim cmd As String = "SELECT * FROM " & DT.TableName & " WHERE " & DT.IdColumn.Caption & "=" & Id
        ' The result is empty when no row has this Id.
        [GetSingle] = cmdSelect(DT, cmd, CommandConnection)
        If isLocalTransaction Then CommandConnection.Transaction.Commit()
      Catch ex As Exception
        If isLocalTransaction Then CommandConnection.Transaction.Rollback()
        Throw ex
      Finally
        If isLocalTransaction Then CommandConnection.Connection.Close()
      End Try
    End Function
#End Region
  End Module

End Namespace
