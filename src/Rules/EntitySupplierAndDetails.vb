' Reads and writes two link tables between entities: one ties an entity to its suppliers with a
' per-supplier price, the other ties an entity to detail entities with a quantity. Every method
' takes an optional CommandConnection; when none is passed it opens its own from
' Setting.Archive.StringConnection, commits on success, rolls back on error and closes the
' connection in Finally. When the caller passes one, the caller owns the commit, rollback and
' close, so several calls can share one transaction. Lookups build a WHERE clause from column
' captions and route it through the condition-based GetList of each module, which runs the SELECT
' via DataAccess.
Imports DataPLAN_SDK
Imports DataPLAN_SDK.Rules
Imports DataPLAN_SDK.Rules.DataAccess
Imports ProductLibrary.Data
Imports ProductLibrary.Data.Product

Namespace Rules
    ''' <summary>
    ''' Entity-to-supplier links, each row holding the entity id, the supplier id and that
    ''' supplier's price for the entity.
    ''' </summary>
    Public Module Entity_Supplier
        ''' <summary>
        ''' Inserts one link row and returns the value produced by DataAccess.cmdInsert.
        ''' </summary>
        Friend Function AddNew(ByVal IdEntity As Integer, ByVal IdSupplier As Integer, ByVal Price As Single, ByVal Optional CommandConnection As CommandConnection = Nothing) As Long
            ' True only when this call created the connection, and so must commit, roll back and
            ' close it itself.
            Dim GenerateTransaction As Boolean = False
            Try
                ' A connection supplied by the caller is used as is, leaving its transaction open
                ' for the caller to finish.
                If IsNothing(CommandConnection) Then
                    GenerateTransaction = True
                    CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                End If

                Dim EntitySupplierData As New Entity_SupplierDataTable()
                Dim EntitySupplierRow As Entity_SupplierRow = CType(EntitySupplierData.NewRow(), Entity_SupplierRow)
                With EntitySupplierRow
                    .Id = IdEntity
                    ' The supplier id is stored as text, so it is converted before assignment.
                    .IdSupplier = CStr(IdSupplier)
                    .Price = Price
                End With
                EntitySupplierData.Rows.Add(EntitySupplierRow)
                ' The single-row table is the unit of insertion; DataAccess reads the table name
                ' and columns from it.
                AddNew = DataAccess.cmdInsert(EntitySupplierData, CommandConnection, False)
                If GenerateTransaction Then CommandConnection.Transaction.Commit()
            Catch Err As Exception
                If GenerateTransaction Then CommandConnection.Transaction.Rollback()
                ' After the rollback the exception is rethrown, so callers still see the failure.
                Throw Err
            Finally
                If GenerateTransaction Then CommandConnection.Connection.Close()
            End Try
        End Function
        ''' <summary>
        ''' Deletes every supplier link of the entity, not a single one, because the condition
        ''' filters only on the entity id; no rows matching is not an error here.
        ''' </summary>
        Friend Sub Delete(ByVal IdEntity As Integer, ByVal Optional CommandConnection As CommandConnection = Nothing)
            Dim GenerateTransaction As Boolean = False
            Dim Condition As String
            Dim EntitySupplierData As Entity_SupplierDataTable
            Try
                If IsNothing(CommandConnection) Then
                    GenerateTransaction = True
                    CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                End If

                EntitySupplierData = New Entity_SupplierDataTable
                ' Column captions act as the SQL column names throughout this module.
                Condition = "WHERE " & EntitySupplierData.IdColumn.Caption & " = " & IdEntity

                DataAccess.cmdDelete(EntitySupplierData.TableName, Condition, CommandConnection)
                If GenerateTransaction Then CommandConnection.Transaction.Commit()
            Catch ex As Exception
                If GenerateTransaction Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If GenerateTransaction Then CommandConnection.Connection.Close()
            End Try
        End Sub
        ''' <summary>
        ''' Convenience overload that opens its own connection, because it passes no
        ''' CommandConnection on.
        ''' </summary>
        Public Function GetList(ByVal IdEntity As Long) As Entity_SupplierDataTable
            Dim EntitySupplierData As New Entity_SupplierDataTable

            Return GetList(" WHERE " & EntitySupplierData.TableName & "." & EntitySupplierData.IdColumn.Caption & "=" & IdEntity)
        End Function
        ''' <summary>
        ''' Runs SELECT * on the link table with the given condition appended after a space, then
        ''' fills each row's PeopleName from the supplier records; an empty condition returns every
        ''' row.
        ''' </summary>
        Public Function GetList(ByVal Condition As String, Optional ByVal CommandConnection As CommandConnection = Nothing) As Entity_SupplierDataTable
            Dim GenerateTransaction As Boolean = False
            Dim EntitySupplierRow As Entity_SupplierRow
            Dim Supplier() As PeopleSupplierLibrary.Data.People.EntityRow
            Try
                If IsNothing(CommandConnection) Then
                    GenerateTransaction = True
                    CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                End If

                Dim EntitySupplierData As New Entity_SupplierDataTable
                Dim CommandText As String = "SELECT * FROM " & EntitySupplierData.TableName

                ' The condition must carry its own WHERE keyword and may add ORDER BY, as GetMax
                ' does.
                If Condition <> "" Then CommandText &= " " & Condition
                GetList = DataAccess.cmdSelect(EntitySupplierData, CommandText, CommandConnection)
                ' Suppliers are loaded once with a default SearchFilter and matched in memory
                ' below, rather than queried once per link row.
                Dim SupplierData As PeopleSupplierLibrary.Data.People.EntityDataTable = PeopleSupplierLibrary.Rules.Entity.GetList(New PeopleSupplierLibrary.Rules.Entity.SearchFilter(), Nothing)
                For Each EntitySupplierRow In GetList.Rows
                    ' Matches the supplier by id; for a link with IdSupplier 7 the filter
                    ' expression becomes "<id caption>=7".
                    Supplier = SupplierData.Select(SupplierData.IdColumn.Caption & "=" & EntitySupplierRow.IdSupplier)
                    ' A link whose supplier is no longer in the loaded list gets a fixed
                    ' placeholder name instead of failing.
                    If Supplier.Length = 0 Then
                        EntitySupplierRow.PeopleName = "Non più presente"
                    Else
                        ' When more than one supplier matches, the first one supplies the complete
                        ' name.
                        EntitySupplierRow.PeopleName = CStr(Supplier(0)(SupplierData.NameCompleteColumn))
                    End If
                Next
                If GenerateTransaction Then CommandConnection.Transaction.Commit()
            Catch ex As Exception
                If GenerateTransaction Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If GenerateTransaction Then CommandConnection.Connection.Close()
            End Try
        End Function
        ''' <summary>
        ''' Returns the link rows for one entity and supplier pair, normally zero or one row,
        ''' reusing the caller's connection so the lookup joins the same transaction.
        ''' </summary>
        Public Function GetSingle(ByVal IdEntity As Integer, ByVal IdSupplier As Integer, Optional ByVal CommandConnection As CommandConnection = Nothing) As Entity_SupplierDataTable
            Dim GenerateTransaction As Boolean = False
            Dim EntitySupplierData As Entity_SupplierDataTable
            Dim Condition As String
            Try
                If IsNothing(CommandConnection) Then
                    GenerateTransaction = True
                    CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                End If

                EntitySupplierData = New Entity_SupplierDataTable
                Condition = "WHERE " & EntitySupplierData.IdColumn.Caption & " = " & IdEntity & " AND " & EntitySupplierData.IdSupplierColumn.Caption & "=" & IdSupplier
                GetSingle = GetList(Condition, CommandConnection)
                If GenerateTransaction Then CommandConnection.Transaction.Commit()
            Catch ex As Exception
                If GenerateTransaction Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If GenerateTransaction Then CommandConnection.Connection.Close()
            End Try
        End Function
        ''' <summary>
        ''' Returns all links of the entity ordered by price from highest to lowest, so row 0
        ''' carries the highest supplier price.
        ''' </summary>
        Public Function GetMax(ByVal IdEntity As Long) As Entity_SupplierDataTable
            Dim EntitySupplierData As New Entity_SupplierDataTable

            ' The sort is by entity id first, which is constant under this WHERE, then price
            ' descending; links priced 5 and 8 come back as 8, then 5.
            Return GetList(" WHERE " & EntitySupplierData.TableName & "." & EntitySupplierData.IdColumn.Caption & "=" & IdEntity & " ORDER BY " & EntitySupplierData.TableName & "." & EntitySupplierData.IdColumn.Caption & "," & EntitySupplierData.TableName & "." & EntitySupplierData.PriceColumn.Caption & " DESC")
        End Function
        ''' <summary>
        ''' Returns the supplier-specific price if a link exists, otherwise the entity's own price;
        ''' any exception yields -1 instead of being thrown.
        ''' </summary>
        Public Function GetPrice(ByVal IdEntity As Integer, ByVal IdSupplier As Integer, Optional ByVal CommandConnection As CommandConnection = Nothing) As Double
            Dim GenerateTransaction As Boolean = False
            Dim EntitySupplierData As Entity_SupplierDataTable
            Dim EntityData As EntityDataTable
            Try
                If IsNothing(CommandConnection) Then
                    GenerateTransaction = True
                    CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                End If

                ' The shared connection is passed on, so GetSingle neither commits nor closes it.
                EntitySupplierData = GetSingle(IdEntity, IdSupplier, CommandConnection)
                If EntitySupplierData.Rows.Count > 0 Then
                    GetPrice = CDbl(EntitySupplierData.Rows(0)(EntitySupplierData.PriceColumn))
                Else
                    ' With no link for this supplier, falls back to the price column of the entity
                    ' record itself.
                    EntityData = Entity.GetSingle(IdEntity, CommandConnection)
                    GetPrice = CDbl(EntityData.Rows(0)(EntityData.PriceColumn))
                End If
            Catch Err As Exception
                If GenerateTransaction Then CommandConnection.Transaction.Rollback()
                ' -1 marks failure to callers, since a valid price is returned through the same
                ' value.
                GetPrice = -1
            Finally
                If GenerateTransaction Then CommandConnection.Connection.Close()
            End Try
        End Function
    End Module


    ''' <summary>
    ''' Entity-to-detail links, each row holding the entity id, the id of a detail entity and its
    ''' quantity.
    ''' </summary>
    Public Module Entity_Details
        ''' <summary>
        ''' Inserts one detail link with its quantity and returns the value produced by
        ''' DataAccess.cmdInsert; it follows the same connection ownership rule as the supplier
        ''' module.
        ''' </summary>
        Friend Function AddNew(ByVal IdEntity As Integer, ByVal IdDetails As Integer, ByVal Quantity As Single, ByVal Optional CommandConnection As CommandConnection = Nothing) As Long
            Dim GenerateTransaction As Boolean = False
            Try
                If IsNothing(CommandConnection) Then
                    GenerateTransaction = True
                    CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                End If

                Dim EntityDetailsData As New Entity_DetailsDataTable()
                Dim EntityDetailsRow As Entity_DetailsRow = CType(EntityDetailsData.NewRow(), Entity_DetailsRow)
                With EntityDetailsRow
                    .Id = IdEntity
                    .IdDetail = IdDetails
                    .Quantity = Quantity
                End With
                EntityDetailsData.Rows.Add(EntityDetailsRow)
                AddNew = DataAccess.cmdInsert(EntityDetailsData, CommandConnection, False)
                If GenerateTransaction Then CommandConnection.Transaction.Commit()
            Catch Err As Exception
                If GenerateTransaction Then CommandConnection.Transaction.Rollback()
                Throw Err
            Finally
                If GenerateTransaction Then CommandConnection.Connection.Close()
            End Try
        End Function
        ''' <summary>
        ''' Deletes every detail link of the entity, because the condition filters only on the
        ''' entity id.
        ''' </summary>
        Friend Sub Delete(ByVal IdEntity As Integer, ByVal Optional CommandConnection As CommandConnection = Nothing)
            Dim GenerateTransaction As Boolean = False
            Dim Condition As String
            Dim EntityDetailsData As Entity_DetailsDataTable
            Try
                If IsNothing(CommandConnection) Then
                    GenerateTransaction = True
                    CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                End If

                EntityDetailsData = New Entity_DetailsDataTable
                Condition = "WHERE " & EntityDetailsData.IdColumn.Caption & " = " & IdEntity

                DataAccess.cmdDelete(EntityDetailsData.TableName, Condition, CommandConnection)
                If GenerateTransaction Then CommandConnection.Transaction.Commit()
            Catch ex As Exception
                If GenerateTransaction Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If GenerateTransaction Then CommandConnection.Connection.Close()
            End Try
        End Sub
        ''' <summary>
        ''' Public entry point for one entity's details; it opens its own connection, because the
        ''' condition-based overload is private.
        ''' </summary>
        Public Function GetList(ByVal IdEntity As Integer) As Entity_DetailsDataTable
            Dim EntityDetailsData As New Entity_DetailsDataTable

            Return GetList(" WHERE " & EntityDetailsData.TableName & "." & EntityDetailsData.IdColumn.Caption & "=" & IdEntity)
        End Function
        ''' <summary>
        ''' Private, so callers outside the module can only reach it through GetList(Integer) and
        ''' GetSingle.
        ''' </summary>
        Private Function GetList(ByVal Condition As String, Optional ByVal CommandConnection As CommandConnection = Nothing) As Entity_DetailsDataTable
            Dim GenerateTransaction As Boolean = False
            Try
                If IsNothing(CommandConnection) Then
                    GenerateTransaction = True
                    CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                End If

                Dim EntityDetailsData As New Entity_DetailsDataTable
                Dim EntityData As New EntityDataTable
                ' Joins each detail link to the entity table on IdDetail = entity Id and adds the
                ' detail entity's description, code, price and Iva columns to the link columns;
                ' links whose detail entity is missing drop out of the INNER JOIN.
                Dim CommandText As String = "SELECT " & EntityDetailsData.TableName & ".*, " & EntityData.TableName & "." & EntityData.DescriptionColumn.Caption & ", " & EntityData.TableName & "." & EntityData.CodeColumn.Caption & ", " & EntityData.TableName & "." & EntityData.PriceColumn.Caption & ", " & EntityData.TableName & "." & EntityData.IvaColumn.Caption & " FROM " & EntityDetailsData.TableName & " INNER JOIN " & EntityData.TableName & " ON " & EntityDetailsData.TableName & "." & EntityDetailsData.IdDetailColumn.Caption & "=" & EntityData.TableName & "." & EntityData.IdColumn.Caption

                ' The condition is appended after the join, so a column also present in the entity
                ' table has to be prefixed with a table name to name the intended one.
                If Condition <> "" Then CommandText &= " " & Condition
                GetList = DataAccess.cmdSelect(EntityDetailsData, CommandText, CommandConnection)
                If GenerateTransaction Then CommandConnection.Transaction.Commit()
            Catch ex As Exception
                If GenerateTransaction Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If GenerateTransaction Then CommandConnection.Connection.Close()
            End Try
        End Function
        Public Function GetSingle(ByVal IdEntity As Integer, ByVal IdDetails As Integer, Optional ByVal CommandConnection As CommandConnection = Nothing) As Entity_DetailsDataTable
            Dim GenerateTransaction As Boolean = False
            Try
                If IsNothing(CommandConnection) Then
                    GenerateTransaction = True
                    CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                End If

                Dim EntityDetailsData As New Entity_DetailsDataTable
                ' The entity id is qualified with the details table name because the query joins
                ' the entity table; the result can hold more than one row if the same detail is
                ' linked twice.
                Dim Condition As String = "WHERE " & EntityDetailsData.TableName & "." & EntityDetailsData.IdColumn.Caption & " = " & IdEntity & " AND " & EntityDetailsData.IdDetailColumn.Caption & "=" & IdDetails
                GetSingle = GetList(Condition, CommandConnection)
                If GenerateTransaction Then CommandConnection.Transaction.Commit()
            Catch ex As Exception
                If GenerateTransaction Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If GenerateTransaction Then CommandConnection.Connection.Close()
            End Try
        End Function
    End Module
End Namespace
