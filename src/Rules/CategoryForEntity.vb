' Maintains the table that links products (entities) to categories: it adds and removes links,
' reads them joined with product and category data, and prices a product for a client. Every
' method can take a caller's CommandConnection or open its own from Setting.StringConnection. Only
' a method that opened its own connection commits, rolls back and closes it. A connection passed
' in is left open and uncommitted, so callers can group several calls in one transaction. The
' batch Delete and GetSingle rely on this by handing their connection to the single-row Delete and
' to GetList.
Namespace Rules
Public Module CategoryForEntity
#Region "Add New"
    Friend Sub AddNew(ByVal DT As Data.Product.CategoryForEntityDataTable, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        ' The permission check runs before the Try, so it happens before any connection is opened.
        DataPLAN_SDK.Rules.Security.Common.HavePermission(ProductLibrary.Rules.Setting.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Modify)

        ' True only when this call created the connection. It decides whether this call commits,
        ' rolls back and closes it, or leaves all three to the caller.
        Dim myMustClose As Boolean = False

        Try
            If IsNothing(CommandConnection) Then
                myMustClose = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.StringConnection)
            End If

            DataPLAN_SDK.Rules.DataAccess.cmdInsert(DT, CommandConnection, False)

            ' With a caller's connection nothing is committed here, so the inserted rows stay
            ' pending in the caller's transaction.
            If myMustClose Then CommandConnection.Transaction.Commit()

        Catch ex As Exception
            If myMustClose Then CommandConnection.Transaction.Rollback()
            ' The exception is rethrown after any rollback, so callers still see the failure.
            Throw ex
        Finally
            ' Runs on both success and failure, but only closes a connection this method opened.
            If myMustClose Then CommandConnection.Connection.Close()
        End Try
    End Sub

    Friend Sub AddNew(ByVal IdEntity As Integer, ByVal IdCategory As Integer, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Modify)

        Dim myMustClose As Boolean = False

        Try
            If IsNothing(CommandConnection) Then
                myMustClose = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.StringConnection)
            End If

            'DT
            Dim dt As New Data.Product.CategoryForEntityDataTable
            ' Wraps the two ids in a one-row typed table so the same cmdInsert path as the batch
            ' overload can be used.
            Dim dr As Data.Product.CategoryForEntityRow
            dr = dt.NewRow
            With dr
                .IdEntity = IdEntity
                .IdCategory = IdCategory
            End With
            dt.Rows.Add(dr)

            DataPLAN_SDK.Rules.DataAccess.cmdInsert(dt, CommandConnection, False)

            If myMustClose Then CommandConnection.Transaction.Commit()

        Catch ex As Exception
            If myMustClose Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If myMustClose Then CommandConnection.Connection.Close()
        End Try
    End Sub
#End Region

#Region "Delete"
    Friend Sub Delete(ByVal DT As Data.Product.CategoryForEntityDataTable, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Modify)

        Dim myMustClose As Boolean = False

        Try
            If IsNothing(CommandConnection) Then
                myMustClose = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.StringConnection)
            End If

            ' Each row is passed to the single-row Delete with this method's connection. All
            ' deletes therefore share one transaction. If this call owns the connection, a failure
            ' on any row rolls back the rows already deleted.
            For Each dr As Data.Product.CategoryForEntityRow In DT
                Delete(dr.IdEntity, dr.IdCategory, CommandConnection)
            Next

            If myMustClose Then CommandConnection.Transaction.Commit()

        Catch ex As Exception
            If myMustClose Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If myMustClose Then CommandConnection.Connection.Close()
        End Try
    End Sub

    Friend Sub Delete(ByVal IdEntity As Integer, ByVal IdCategory As Integer, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Modify)

        Dim myMustClose As Boolean = False

        Try
            If IsNothing(CommandConnection) Then
                myMustClose = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.StringConnection)
            End If

            ' The new table is empty and is used only for its table name and column captions when
            ' building the delete condition.
            Dim dt As New Data.Product.CategoryForEntityDataTable
            DataPLAN_SDK.Rules.DataAccess.cmdDelete(dt.TableName, " WHERE " & dt.IdEntityColumn.Caption & " = " & IdEntity & " AND " & dt.IdCategoryColumn.Caption & "=" & IdCategory, CommandConnection)

            If myMustClose Then CommandConnection.Transaction.Commit()

        Catch ex As Exception
            If myMustClose Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If myMustClose Then CommandConnection.Connection.Close()
        End Try
    End Sub
#End Region

#Region "Retrive Data"
    ''' <summary>
    ''' Builds a WHERE clause only from the ids that are positive, so zero or negative means "no
    ''' filter". Both left at 0 returns every link. Each filter adds a trailing " AND ", and Left
    ''' drops its last four characters. For example, IdEntity=5 with IdCategory=0 gives " WHERE
    ''' &lt;table&gt;.&lt;IdEntity&gt;=5 ", with one trailing space left over. No connection is
    ''' passed on, so the GetList overload opens and closes its own.
    ''' </summary>
    Public Function GetList(Optional ByVal IdEntity As Long = 0, Optional ByVal IdCategory As Integer = 0) As Data.Product.CategoryForEntityDataTable
        Dim DT As New Data.Product.CategoryForEntityDataTable
        Dim myCondition As String = String.Empty

        If IdEntity > 0 Then myCondition &= DT.TableName & "." & DT.IdEntityColumn.Caption & "=" & IdEntity & " AND "
        If IdCategory > 0 Then myCondition &= DT.TableName & "." & DT.IdCategoryColumn.Caption & "=" & IdCategory & " AND "

        If myCondition.Length > 0 Then myCondition = " WHERE " & Microsoft.VisualBasic.Left(myCondition, myCondition.Length - 4)

        Return GetList(myCondition)
    End Function

    ''' <summary>
    ''' Condition is appended to the query unchanged, so it must start with WHERE (or be empty) and
    ''' name columns with their table prefix where the joined tables share a column name.
    ''' </summary>
    Public Function GetList(ByVal Condition As String, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.Product.CategoryForEntityDataTable
        Dim myMustClose As Boolean = False
        Dim DT As Data.Product.CategoryForEntityDataTable = Nothing

        Try
            If IsNothing(CommandConnection) Then
                myMustClose = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.StringConnection)
            End If

            Dim myQ As String
            DT = New Data.Product.CategoryForEntityDataTable
            Dim dtEntity As New Data.Product.EntityDataTable
            Dim DTCategory As New Data.Product.CategoryDataTable


            ' Joins links to categories on the category id and to products on the entity id, so a
            ' link with no matching product or category row is dropped. Total is the product Price
            ' times the category Discount. For example, Price 200 and Discount 0.9 give Total 180.
            myQ = "SELECT " & _
                DT.TableName & "." & DT.IdEntityColumn.Caption & "," & DT.TableName & "." & DT.IdCategoryColumn.Caption & "," & _
                DTCategory.TableName & "." & DTCategory.DescriptionColumn.Caption & " AS " & DT.CategoryColumn.Caption & "," & _
                dtEntity.TableName & "." & dtEntity.CodeColumn.Caption & "," & _
                dtEntity.TableName & "." & dtEntity.DescriptionColumn.Caption & "," & _
                dtEntity.TableName & "." & dtEntity.PriceColumn.Caption & "*" & DTCategory.TableName & "." & DTCategory.DiscountColumn.Caption & " AS " & DT.TotalColumn.Caption & _
                " FROM " & dtEntity.TableName & _
                " INNER JOIN ( " & DTCategory.TableName & " INNER JOIN " & DT.TableName & " ON " & DTCategory.TableName & "." & DTCategory.IdColumn.Caption & "=" & DT.TableName & "." & DT.IdCategoryColumn.Caption & ")" & _
                " ON " & dtEntity.TableName & "." & dtEntity.IdColumn.Caption & "=" & DT.TableName & "." & DT.IdEntityColumn.Caption


            If Not Condition = "" Then myQ &= " " & Condition

            ' cmdSelect fills and returns the typed table. Its result replaces DT, which this
            ' function returns.
            DT = DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, myQ, CommandConnection)

            If myMustClose Then CommandConnection.Transaction.Commit()

        Catch ex As Exception
            If myMustClose Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If myMustClose Then CommandConnection.Connection.Close()
        End Try
        Return DT
    End Function

    ''' <summary>
    ''' Looks up a single product–category pair by calling GetList with this method's connection.
    ''' GetList therefore does not commit or close on its own. The result is a table, which is empty
    ''' when the pair is not linked.
    ''' </summary>
    Public Function GetSingle(ByVal IdEntity As Integer, ByVal IdCategory As Integer, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.Product.CategoryForEntityDataTable
        Dim myMustClose As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                myMustClose = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.StringConnection)
            End If

            Dim DT As New Data.Product.CategoryForEntityDataTable

            Dim dtIn As Data.Product.CategoryForEntityDataTable = _
                GetList("WHERE " & DT.TableName & "." & DT.IdEntityColumn.Caption & " = " & IdEntity & " AND " & DT.IdCategoryColumn.Caption & "=" & IdCategory, CommandConnection)

            If myMustClose Then CommandConnection.Transaction.Commit()
            ' The Return sits inside the Try, so the Finally block still closes an owned
            ' connection after the commit.
            Return dtIn
        Catch ex As Exception
            If myMustClose Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If myMustClose Then CommandConnection.Connection.Close()
        End Try
    End Function
#End Region


    ''' <summary>
    ''' IdEntity is a string parsed with Long.Parse. A non-numeric value throws inside the Try, so
    ''' an owned transaction is rolled back and the exception is rethrown.
    ''' </summary>
    Public Function GetPrice(ByVal IdEntity As String, ByVal IdClient As Long, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Double
        Dim myMustClose As Boolean = False
        Dim myPrice As Double
        Try
            If IsNothing(CommandConnection) Then
                myMustClose = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.StringConnection)
            End If

            Dim myQ As String
            Dim dtentitycategory As New Data.Product.CategoryForEntityDataTable
            Dim dtclientcategory As New Data.Product.CategoryForClientDataTable
            Dim dtEntity As New Data.Product.EntityDataTable, dtCategory As New Data.Product.CategoryDataTable
            ' A client reaches a product through any category they share. Total is the product price
            ' times the category discount, as GetList computes it.
            myQ = "SELECT " & _
            dtentitycategory.TableName & "." & dtentitycategory.IdEntityColumn.Caption & ", " & _
            dtclientcategory.TableName & "." & dtclientcategory.IdClientColumn.Caption & ", " & _
            dtEntity.TableName & "." & dtEntity.PriceColumn.Caption & "*" & dtCategory.TableName & "." & dtCategory.DiscountColumn.Caption & " AS " & dtentitycategory.TotalColumn.Caption & " " & _
            "FROM " & dtEntity.TableName & " INNER JOIN (" & dtCategory.TableName & " INNER JOIN (" & dtentitycategory.TableName & " INNER JOIN " & dtclientcategory.TableName & " ON " & _
            dtentitycategory.TableName & "." & dtentitycategory.IdCategoryColumn.Caption & "=" & dtclientcategory.TableName & "." & dtclientcategory.IdCategoryColumn.Caption & _
            ") ON " & dtCategory.TableName & "." & dtCategory.IdColumn.Caption & "=" & dtentitycategory.TableName & "." & dtentitycategory.IdCategoryColumn.Caption & _
            ") ON " & dtEntity.TableName & "." & dtEntity.IdColumn.Caption & "=" & dtentitycategory.TableName & "." & dtentitycategory.IdEntityColumn.Caption & " WHERE " & _
            dtentitycategory.TableName & "." & dtentitycategory.IdEntityColumn.Caption & " = " & Long.Parse(IdEntity) & " AND " & _
            dtclientcategory.TableName & "." & dtclientcategory.IdClientColumn.Caption & " = " & IdClient

            ' An untyped DataTable is used because the query's columns (entity id, client id,
            ' Total) match no single typed table.
            Dim dt As New System.Data.DataTable

            dt = DataPLAN_SDK.Rules.DataAccess.cmdSelect(dt, myQ, CommandConnection)

            ' A client may share several categories with the product, which yields several rows.
            ' The query has no ORDER BY, so the first row returned is the one used. With no shared
            ' category the price is 0, so callers cannot tell "no price" apart from a real price
            ' of zero.
            If dt.Rows.Count > 0 Then
                ' The cell is read by the Total caption given as the alias in the query and is
                ' converted from Object to Double on assignment.
                myPrice = dt.Rows(0).Item(dtentitycategory.TotalColumn.Caption)
            Else
                myPrice = 0
            End If

            If myMustClose Then CommandConnection.Transaction.Commit()

        Catch ex As Exception
            If myMustClose Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If myMustClose Then CommandConnection.Connection.Close()
        End Try
        Return myPrice
    End Function
End Module
End Namespace
