' Maintains links between clients and categories: inserting them from a prepared table or from a
' category/client pair, deleting them singly or in bulk, and reading them joined with the category
' description and filled with client details from PeopleClientLibrary. Writes check Modify
' permission on EntityName; the SELECT methods make no permission call. Without a
' CommandConnection each method opens one, commits on success, rolls back and rethrows on error
' and closes in Finally; with one supplied it leaves all of that to the caller. The bulk Delete,
' GetSingle and the id-based GetList delegate to the single-pair Delete and the condition-based
' GetList.
Imports DataPLAN_SDK.Rules.DataAccess
Imports DataPLAN_SDK.Rules.Security
Imports Common = DataPLAN_SDK.Rules.Security.Common
Imports xPlanToolkit
Imports PeopleClientLibrary.Data.People
Imports PeopleClientLibrary.Rules
Imports ProductLibrary.Data.Product
Imports ProductLibrary.Rules.Setting

Namespace Rules
  Public Module CategoryForClient
#Region "INSERT"
    ''' <summary>
    ''' Inserts whatever rows the caller already placed in DT in one cmdInsert call; the rows are
    ''' not checked here.
    ''' </summary>
    Friend Sub [AddNew](ByVal DT As CategoryForClientDataTable, Optional ByVal CommandConnection As CommandConnection = Nothing)
      HavePermission(EntityName, PermitionType.Modify)
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If

        cmdInsert(DT, CommandConnection, False)
        If isLocalTransaction Then CommandConnection.Transaction.Commit()
        Exit Sub
      Catch ex As Exception
        If isLocalTransaction Then CommandConnection.Transaction.Rollback()
        Throw ex
      Finally
        If isLocalTransaction Then CommandConnection.Connection.Close()
      End Try
    End Sub

    ''' <summary>
    ''' Builds a single link row and returns the Long that cmdInsert gives back for it.
    ''' </summary>
    Friend Function [AddNew](ByVal IdCategory As Integer, _
                                     ByVal IdClient As Integer, _
                                     Optional ByVal CommandConnection As CommandConnection = Nothing) As Long
      HavePermission(EntityName, PermitionType.Modify)
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If
        Dim DataTable As New CategoryForClientDataTable
        Dim DataRow As CategoryForClientRow = DataTable.NewRow

        With DataRow
          .IdCategory = IdCategory
          .IdClient = IdClient
        End With
        DataTable.Rows.Add(DataRow)

        Dim Id As Long = cmdInsert(DataTable, CommandConnection, False)

        If isLocalTransaction Then CommandConnection.Transaction.Commit()
        Return Id
      Catch ex As Exception
        If isLocalTransaction Then CommandConnection.Transaction.Rollback()
        Throw ex
      Finally
        If isLocalTransaction Then CommandConnection.Connection.Close()
      End Try
    End Function
#End Region

#Region "DELETE"
    ''' <summary>
    ''' Passes its connection to the single-pair Delete for each row, so all deletions share one
    ''' transaction and, when the connection is local here, one failure rolls them all back; each
    ''' row repeats the permission check.
    ''' </summary>
    Friend Sub [Delete](ByVal DT As CategoryForClientDataTable, Optional ByVal CommandConnection As CommandConnection = Nothing)
      HavePermission(EntityName, PermitionType.Modify)
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If

        For Each DataRow As CategoryForClientRow In DT
          Delete(DataRow.IdClient, DataRow.IdCategory, CommandConnection)
        Next

        If isLocalTransaction Then CommandConnection.Transaction.Commit()
        Exit Sub
      Catch ex As Exception
        If isLocalTransaction Then CommandConnection.Transaction.Rollback()
        Throw ex
      Finally
        If isLocalTransaction Then CommandConnection.Connection.Close()
      End Try
    End Sub
    ''' <summary>
    ''' Parameter order is IdClient then IdCategory, the reverse of GetSingle; client 5 and category
    ''' 3 give "WHERE &lt;client caption&gt; = 5 AND &lt;category caption&gt; = 3".
    ''' </summary>
    Public Sub [Delete](ByVal IdClient As Integer, _
                        ByVal IdCategory As Integer, _
                        Optional ByVal CommandConnection As CommandConnection = Nothing)
      HavePermission(EntityName, PermitionType.Modify)
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If
        Dim DataTable As New CategoryForClientDataTable
        Dim Condition As String = "WHERE " & DataTable.IdClientColumn.Caption & " = " & IdClient & _
                                  " AND " & DataTable.IdCategoryColumn.Caption & " = " & IdCategory

        cmdDelete(DataTable.TableName, Condition, CommandConnection)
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
    ''' <summary>
    ''' A zero or negative id means no filter on that column, and with both at 0 every link is
    ''' returned. Columns are prefixed with the table name because the target query joins the
    ''' category table.
    ''' </summary>
    Public Function [GetList](Optional ByVal IdClient As Long = 0, Optional ByVal IdCategory As Integer = 0) As CategoryForClientDataTable
      Dim DT As New CategoryForClientDataTable
      Dim condition As String = String.Empty
      If IdClient > 0 Then
        condition &= DT.TableName & "." & DT.IdClientColumn.Caption & "=" & IdClient & " AND "
      End If
      If IdCategory > 0 Then
        condition &= DT.TableName & "." & DT.IdCategoryColumn.Caption & "=" & IdCategory & " AND "
      End If
      ' Each filter ends with " AND "; dropping the last four characters removes "AND " and keeps
      ' a trailing space, so client 5 alone gives " WHERE T.C=5 ", with T the table name and C the
      ' caption.
      If (condition.Length > 0) Then condition = " WHERE " & Left(condition, condition.Length - 4)
      Return GetList(condition)
    End Function


    ''' <summary>
    ''' Condition is appended after the join unchanged, so it must be empty or a complete clause
    ''' starting with WHERE.
    ''' </summary>
    Public Function GetList(ByVal Condition As String, Optional ByVal CommandConnection As CommandConnection = Nothing) As CategoryForClientDataTable
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If
        Dim DT As New CategoryForClientDataTable
        Dim DTCategory As New CategoryDataTable
        ' The category Description is selected under the Category column's caption, so it fills
        ' that column of the link table.
        Dim cmd As String = "SELECT " & DT.IdClientColumn.Caption & "," & DT.IdCategoryColumn.Caption & "," & DTCategory.DescriptionColumn.Caption & " AS " & DT.CategoryColumn.Caption & _
          " FROM " & DT.TableName & _
          " INNER JOIN " & DTCategory.TableName & " ON " & DT.TableName & "." & DT.IdCategoryColumn.Caption & "=" & DTCategory.TableName & "." & DTCategory.IdColumn.Caption
        If Condition <> "" Then
          cmd &= " " & Condition
        End If
        Dim dataTableResult As CategoryForClientDataTable = cmdSelect(DT, cmd, CommandConnection)
        ' Loads the client list once with an empty SearchFilter and searches it in memory for each
        ' link rather than querying per row.
        Dim DTClient As PeopleClientLibrary.Data.People.EntityDataTable = PeopleClientLibrary.Rules.Entity.GetList(New PeopleClientLibrary.Rules.Entity.SearchFilter(), Nothing)
        Dim clientRows As PeopleClientLibrary.Data.People.EntityRow()
        ' The first client whose Id matches supplies name, full address and PIVA; a link whose
        ' client is not found gets a fixed placeholder name and empty address and PIVA.
        For Each dataRow As CategoryForClientRow In DT
          clientRows = DirectCast(DTClient.Select(DTClient.IdColumn.Caption & "=" & dataRow.IdClient), PeopleClientLibrary.Data.People.EntityRow())
          If clientRows.Length > 0 Then
            dataRow.ClientName = clientRows(0).NameComplete
            dataRow.Address = clientRows(0).AddressComplete
            dataRow.PIVA = clientRows(0).PIVA
          Else
            dataRow.ClientName = "Non più presente"
            dataRow.Address = String.Empty
            dataRow.PIVA = String.Empty
          End If
        Next
        If isLocalTransaction Then CommandConnection.Transaction.Commit()
        Return dataTableResult
      Catch ex As Exception
        If isLocalTransaction Then CommandConnection.Transaction.Rollback()
        Throw ex
      Finally
        If isLocalTransaction Then CommandConnection.Connection.Close()
      End Try
    End Function

    ''' <summary>
    ''' Builds a WHERE for the pair and delegates to GetList on the same connection, so the inner
    ''' call does not commit; the result is empty when no such link exists.
    ''' </summary>
    Public Function GetSingle(ByVal IdCategory As Integer, ByVal IdClient As Integer, Optional ByVal CommandConnection As CommandConnection = Nothing) As CategoryForClientDataTable
      Dim isLocalTransaction As Boolean = False
      Try
        If IsNothing(CommandConnection) Then
          isLocalTransaction = True
          CommandConnection = New CommandConnection(Archive.StringConnection)
        End If
        Dim DT As New CategoryForClientDataTable
        Dim Condition As String = "WHERE " & DT.IdCategoryColumn.Caption & " = " & IdCategory & _
                                  " AND " & DT.IdClientColumn.Caption & "=" & IdClient
        GetSingle = GetList(Condition, CommandConnection)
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
