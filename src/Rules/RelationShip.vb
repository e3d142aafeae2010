' Both functions list the product entities linked to one supplier or one client, as rows of a
' relationship table. Each row is tagged with this module's entity name and description, a fixed
' sub-entity type with its text, and the entity's trashed flag. Each function builds a SELECT that
' inner-joins the entity table with a link table filtered by the given id, runs it through
' cmdSelect, and then fills the image column. Both accept a caller's CommandConnection; when none
' is passed, they open their own on the archive connection string and only then roll back and
' close it.
Namespace Rules
Public Module RelationShip
    Friend Function CheckSupplierLibrary(ByVal IdSupplier As Long, ByVal Optional CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As DataPLAN_SDK.Data.Common.RelationShipDataTable
        ' local records whether this method created the connection, so that only an owned
        ' connection is rolled back and closed; a caller's connection stays open for the caller's
        ' further work.
        Dim local As Boolean = False
        Try

            If IsNothing(CommandConnection) Then
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
                local = True
            End If

            Dim TableHelp As New DataPLAN_SDK.Data.Common.RelationShipDataTable()
            Dim code As String = String.Empty
            Dim TableEntity As New Data.Product.EntityDataTable
            Dim TableEntitySupplier As New Data.Product.Entity_SupplierDataTable
            ' Constant labels are embedded as quoted SQL literals, so every returned row carries
            ' the same name, description and sub-entity values; the id is appended with CStr, so
            ' IdSupplier 42 makes the query end in "=42". The inner join leaves out entities that
            ' have no link row for this supplier.
            code = "Select " & _
                   TableEntity.TableName & "." & TableEntity.IdColumn.Caption & ", " & _
                   TableEntity.DescriptionColumn.Caption & " AS " & TableHelp.EntityInfoColumn.Caption & ", " & _
                   "'" & Setting.Common.EntityName & "' AS " & TableHelp.EntityNameColumn.Caption & ", " & _
                   "'" & Setting.Common.EntityDescription & "' AS " & TableHelp.EntityDescriptionColumn.Caption & ", " & _
                   CStr(Document.SubEntityType.EntitySupplier) & " AS " & TableHelp.SubEntityTypeColumn.Caption & ", " & _
                   "'" & Document.GetSubEntityTypeString(Document.SubEntityType.EntitySupplier) & "' AS " & TableHelp.SubEntityDescriptionColumn.Caption & ", " & _
                   TableEntity.IsTrashedColumn.Caption & " AS " & TableHelp.IsTrashedColumn.Caption & " " & _
                   "FROM " & TableEntity.TableName & " INNER JOIN " & TableEntitySupplier.TableName & " " & _
                   "ON " & TableEntity.TableName & "." & TableEntity.IdColumn.Caption & "=" & TableEntitySupplier.TableName & "." & TableEntitySupplier.IdColumn.Caption & " " & _
                   "WHERE " & TableEntitySupplier.TableName & "." & TableEntitySupplier.IdSupplierColumn.Caption & "=" & CStr(IdSupplier)
            ' cmdSelect's returned table replaces the empty one passed in, and it is the one
            ' filled and returned.
            TableHelp = DataPLAN_SDK.Rules.DataAccess.cmdSelect(TableHelp, code, CommandConnection)
            ' Every row gets the same misc2 picture in the image column.
            xPlanToolkit.Common.DataTable.Utility.FillImage(TableHelp, TableHelp.ImageColumn.Caption, My.Resources.misc2)
            Return TableHelp

        Catch ex As Exception
            ' After rolling back an owned transaction, the exception is rethrown, so the caller
            ' still sees the failure.
            If local Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            ' Finally runs after both the Return and a throw, so an owned connection is closed on
            ' either path.
            If local Then CommandConnection.Connection.Close()
        End Try
    End Function
    Friend Function CheckClientLibrary(ByVal IdClient As Long, ByVal Optional CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As DataPLAN_SDK.Data.Common.RelationShipDataTable
        Dim local As Boolean = False
        Try

            If IsNothing(CommandConnection) Then
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
                local = True
            End If

            Dim TableHelp As New DataPLAN_SDK.Data.Common.RelationShipDataTable()
            Dim code As String = String.Empty
            Dim TableEntity As New Data.Product.EntityDataTable
            Dim TableEntityForClient As New Data.Product.EntityForClientDataTable
            ' This query differs from the supplier query only in the link table, the client id
            ' column in the WHERE and the sub-entity type EntityFroCliente; IdClient 7 makes it
            ' end in "=7".
            code = "Select " & _
                   TableEntity.TableName & "." & TableEntity.IdColumn.Caption & ", " & _
                   TableEntity.DescriptionColumn.Caption & " AS " & TableHelp.EntityInfoColumn.Caption & ", " & _
                   "'" & Setting.Common.EntityName & "' AS " & TableHelp.EntityNameColumn.Caption & ", " & _
                   "'" & Setting.Common.EntityDescription & "' AS " & TableHelp.EntityDescriptionColumn.Caption & ", " & _
                   CStr(Document.SubEntityType.EntityFroCliente) & " AS " & TableHelp.SubEntityTypeColumn.Caption & ", " & _
                   "'" & Document.GetSubEntityTypeString(Document.SubEntityType.EntityFroCliente) & "' AS " & TableHelp.SubEntityDescriptionColumn.Caption & ", " & _
                   TableEntity.IsTrashedColumn.Caption & " AS " & TableHelp.IsTrashedColumn.Caption & " " & _
                   "FROM " & TableEntity.TableName & " INNER JOIN " & TableEntityForClient.TableName & " " & _
                   "ON " & TableEntity.TableName & "." & TableEntity.IdColumn.Caption & "=" & TableEntityForClient.TableName & "." & TableEntityForClient.IdColumn.Caption & " " & _
                   "WHERE " & TableEntityForClient.TableName & "." & TableEntityForClient.IdClientColumn.Caption & "=" & CStr(IdClient)
            TableHelp = DataPLAN_SDK.Rules.DataAccess.cmdSelect(TableHelp, code, CommandConnection)
            xPlanToolkit.Common.DataTable.Utility.FillImage(TableHelp, TableHelp.ImageColumn.Caption, My.Resources.misc2)
            Return TableHelp

        Catch ex As Exception
            If local Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If local Then CommandConnection.Connection.Close()
        End Try
    End Function
End Module
End Namespace
