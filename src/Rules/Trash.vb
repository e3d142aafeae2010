' GetList returns the currently trashed product entities as rows of a trash table, each with its
' code, a delete date, the entity labels, a sub-entity type and a picture. The delete date is the
' latest history date among that entity's trashed history rows. A permission check for
' RestoreFromTrash runs first. After it, the method follows the shared connection pattern,
' committing, rolling back and closing only a connection it opened itself.
Namespace Rules
    Public Module Trash
        Friend Function GetList(ByVal Optional CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As DataPLAN_SDK.Data.Common.TrashDataTable
            ' The permission check runs before any connection exists, so if it throws, nothing is
            ' opened or left to close.
            DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.RestoreFromTrash)
            Dim local As Boolean = False
            Try
                If IsNothing(CommandConnection) Then
                    local = True
                    CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
                End If

                Dim TableHelp As New DataPLAN_SDK.Data.Common.TrashDataTable
                Dim code As String = String.Empty

                Dim TableEntity As New Data.Product.EntityDataTable
                Dim TableEntity_History As New Data.Product.Entity_HistoryDataTable
                ' Subquery H groups history rows by id and trashed flag and keeps only the trashed
                ' groups, taking their latest date; an entity trashed on two dates gets the later
                ' one. The outer WHERE keeps only entities whose current row is trashed, so an
                ' entity with trashed history that is not trashed now is left out.
                code = "Select " & _
                        TableEntity.TableName & "." & TableEntity.IdColumn.Caption & ", " & _
                        TableEntity.CodeColumn.Caption & " AS " & TableHelp.EntityInfoColumn.Caption & ", " & _
                        " H.MaxDate AS " & TableHelp.DeleteDateColumn.Caption & ", " & _
                        "'" & Setting.Common.EntityName & "' AS " & TableHelp.EntityNameColumn.Caption & ", " & _
                        "'" & Setting.Common.EntityDescription & "' AS " & TableHelp.EntityDescriptionColumn.Caption & ", " & _
                        CStr(Document.SubEntityType.Entity) & " AS " & TableHelp.SubEntityTypeColumn.Caption & ", " & _
                        "'" & Document.GetSubEntityTypeString(Document.SubEntityType.Entity) & "' AS " & TableHelp.SubEntityDescriptionColumn.Caption & " " & _
                        "FROM " & TableEntity.TableName & " INNER JOIN " & _
                        " (SELECT " & TableEntity_History.IdColumn.Caption & ",  MAX(" & TableEntity_History.HistoryDateColumn.Caption & ") AS MaxDate " & _
                        "FROM " & TableEntity_History.TableName & " GROUP BY " & TableEntity_History.IdColumn.Caption & "," & TableEntity_History.IsTrashedColumn.Caption & " " & _
                        "HAVING " & TableEntity_History.IsTrashedColumn.Caption & "=TRUE) AS H " & _
                        "ON " & TableEntity.TableName & "." & TableEntity.IdColumn.Caption & "=H." & TableEntity_History.IdColumn.Caption & " " & _
                        "WHERE " & TableEntity.TableName & "." & TableEntity.IsTrashedColumn.Caption & "=TRUE"

                TableHelp = DataPLAN_SDK.Rules.DataAccess.cmdSelect(TableHelp, code, CommandConnection)
                xPlanToolkit.Common.DataTable.Utility.FillImage(TableHelp, TableHelp.ImageColumn.Caption, My.Resources.misc2)
                ' Assigning to GetList sets the return value without leaving the method, so the
                ' commit below still runs before the method returns.
                GetList = TableHelp

                If local Then CommandConnection.Transaction.Commit()
            Catch ex As Exception
                If local Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If local Then CommandConnection.Connection.Close()
            End Try
        End Function
    End Module

End Namespace
