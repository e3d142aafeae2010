Imports xPlanToolkit
Imports xPlanToolkit.Enums
Imports xPlanToolkit.Data
Imports xPlanToolkit.SQL
Imports xPlanToolkit.DatabaseSchema

Imports xPlanToolkit.Common
Imports xPlanToolkit.Common.DataTable.Utility



Namespace Rules
Partial Public Module Entity

#Region "Person"

#Region "BUSINESS"

    ''' <summary>
    ''' Holds the criteria that GetList(filter) reads. Each text field left as String.Empty adds no
    ''' condition. The quantity and price ranges apply only when both ends are filled in. Feature
    ''' rows whose FeatureValue is not empty act as extra per-product filters.
    ''' </summary>
    Public Class SearchFilter
        Public Code As String = String.Empty
        Public Description As String = String.Empty
        Public QuantityFrom As String = String.Empty
        Public QuantityTo As String = String.Empty
        Public PriceFrom As String = String.Empty
        Public PriceTo As String = String.Empty
        Public IsAssembled As String = String.Empty
        Public IdSupplier As String = String.Empty
        ''' <summary>
        ''' Holds one row per default feature of this entity. GetList treats a row with an empty
        ''' FeatureValue as "no condition" for that feature.
        ''' </summary>
        Public Feature As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable

        Sub New()
            ' Loads the feature rows for Setting.Common.EntityName, so a new filter already
            ' carries the full feature list that the search screen can fill in.
            Feature = DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList( _
                Setting.Common.EntityName, Nothing)

        End Sub

        ''' <summary>
        ''' Blanks every FeatureValue but keeps the rows, so the filter still lists each feature
        ''' while GetList applies no feature condition.
        ''' </summary>
        Public Sub Feature_Clear()
            For Each FT As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In Feature.Rows
                FT.FeatureValue = String.Empty
            Next
        End Sub
    End Class

#End Region

    ''' <summary>
    ''' Chooses in Action whether each row's Quantity is added to (Load) or subtracted from (UnLoad)
    ''' the stored stock quantity.
    ''' </summary>
    Public Enum ActionType
        Load
        UnLoad
    End Enum


    ''' <summary>
    ''' Checks only the first row of DT and throws a plain Exception with a user-facing message at
    ''' the first rule that fails. The rules are checked in this order: empty code, code used by
    ''' another non-trashed product, assembled product with no detail rows, and no supplier rows.
    ''' AddNew and Modify call it before opening any connection, so a rejected product writes
    ''' nothing.
    ''' </summary>
    Friend Sub Validated( _
    ByVal DT As Data.Product.EntityDataTable, _
    ByVal DT_ED As Data.Product.Entity_DetailsDataTable, _
    ByVal DT_ES As Data.Product.Entity_SupplierDataTable)

        Dim DR As System.Data.DataRow = DT.Rows(0)

        ' A blank code is caught here, before the duplicate lookup runs a query.
        If DR.Item(DT.CodeColumn) = String.Empty Then
            Throw New Exception( _
                "E' necessario inserire un codice.")

        End If

        ' The row's own Id is excluded, so a product being modified with an unchanged code does
        ' not match itself. IsCodePresent returns True when its lookup fails, so a query error
        ' also ends up as this "already present" message.
        If IsCodePresent( _
         DR.Item(DT.CodeColumn), _
         DR.Item(DT.IdColumn)) Then

            Throw New Exception( _
            "Codice già presente!!!")

        End If

        ' An assembled product is built from the component products listed in DT_ED, so at least
        ' one detail row is required. Non-assembled products may have none.
        If DR.Item(DT.IsAssembledColumn) _
        And DT_ED.Rows.Count = 0 Then

            Throw New Exception( _
            "Un prodotto di tipo assemblato deve necessariamente contenere almeno un dettaglio!!!")

        End If

        ' The supplier list is required for every product, assembled or not.
        If DT_ES.Rows.Count = 0 Then

            Throw New Exception( _
            "E' necessario specificare un elenco di fornitori!!!")

        End If

    End Sub

    ''' <summary>
    ''' Creates a product and all its child rows as one unit. The order is: permission check,
    ''' validation, insert of the header row, history entry, detail rows together with the matching
    ''' stock deduction on each component, supplier rows, and feature rows. Returns the Id produced
    ''' by the insert.
    ''' </summary>
    Friend Function AddNew( _
    ByVal DT As Data.Product.EntityDataTable, _
    ByVal DT_ED As Data.Product.Entity_DetailsDataTable, _
    ByVal DT_ES As Data.Product.Entity_SupplierDataTable, _
    ByVal DT_Feature As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Long

        ' Runs before validation and before any connection is opened.
        DataPLAN_SDK.Rules.Security.HavePermission( _
            Setting.Common.EntityName, _
            DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)

        Validated(DT, DT_ED, DT_ES)


        ' Transaction becomes True only when this call creates its own connection. In that case
        ' this method commits, rolls back and closes it. When a caller passes a connection, all of
        ' those steps are left to the caller, so this work joins the caller's transaction. Every
        ' method here with the optional CommandConnection parameter follows the same pattern.
        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = _
                   New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)
            End If

            AddNew = DataPLAN_SDK.Rules.DataAccess.cmdInsert(DT, CommandConnection, True)

            ' Writes the new Id back into the caller's row, so AddHistory records the product
            ' under its real key and the caller's table now carries the Id.
            DT.Rows(0).Item(DT.IdColumn) = AddNew

            AddHistory(DT, DataPLAN_SDK.Rules.Common.Trash.ActionType.Insert, CommandConnection)

            ' Each detail row says how many units of a component go into one unit of this product.
            ' The component's stock falls by that amount times the product's quantity. For
            ' example, detail quantity 2 and product quantity 5 take 10 units off the component.
            For Each DR As Data.Product.Entity_DetailsRow In DT_ED.Rows
                Entity_Details.AddNew(AddNew, DR.IdDetail, DR.Quantity, CommandConnection)
                UnLoadQuantity(DR.IdDetail, DR.Quantity * DT.Rows(0)(DT.QuantityColumn), CommandConnection)
            Next

            For Each DR As Data.Product.Entity_SupplierRow In DT_ES.Rows
                Entity_Supplier.AddNew(AddNew, DR.IdSupplier, DR.Price, CommandConnection)
            Next

            ' Features are stored per product from the rows the caller filled in, whether or not a
            ' value was entered.
            For Each DR As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In DT_Feature.Rows

                Feature.AddNew(AddNew, DR.IdFeature, DR.FeatureValue, CommandConnection)

            Next

            ' Commits the header, history, details, stock changes, suppliers and features
            ' together.
            If Transaction = True Then CommandConnection.Transaction.Commit()

        Catch ex As Exception

            ' Undoes every step above as one unit before rethrowing to the caller.
            If Transaction = True Then CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            ' Closes the connection only if this call opened it. A caller's connection stays open
            ' for its further work.
            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try


    End Function

    ''' <summary>
    ''' Saves edits to an existing product and rebuilds its detail, supplier and feature lists from
    ''' the tables passed in, which must be complete lists rather than changes. Component stock is
    ''' first given back using the stored details and the old product quantity, then taken again
    ''' using the new details and the new quantity.
    ''' </summary>
    Friend Sub Modify( _
    ByVal DT_M As Data.Product.EntityDataTable, _
    ByVal DT_ED As Data.Product.Entity_DetailsDataTable, _
    ByVal DT_ES As Data.Product.Entity_SupplierDataTable, _
    ByVal DT_Feature As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)

        DataPLAN_SDK.Rules.Security.HavePermission( _
            Setting.Common.EntityName, _
            DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)

        Validated(DT_M, DT_ED, DT_ES)

        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection( _
                    Rules.Setting.Archive.StringConnection)
            End If

            ' The key comes from the caller's edited row. The stored row is then reloaded with the
            ' same key.
            Dim IdProduct As Long = DT_M.Rows(0).Item(DT_M.IdColumn)

            Dim DT As New Data.Product.EntityDataTable
            ' Reloads the stored row so its quantity is the value before the edit. CopyRow then
            ' overlays the caller's values on that row, and this row is what gets written.
            DT = GetSingle(IdProduct, CommandConnection)
            ' Captured before CopyRow replaces the quantity. The stock restore below depends on
            ' the old value.
            Dim OldQuantity As Single = DT.Rows(0).Item(DT.QuantityColumn)
            CopyRow(DT_M.Rows(0), DT.Rows(0), DT)
            DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)

            AddHistory(DT, DataPLAN_SDK.Rules.Common.Trash.ActionType.Update, CommandConnection)

            ' Gives each component back what the old details took: old detail quantity times old
            ' product quantity. For example, old quantity 5 with a detail of 2 returns 10 units. A
            ' new quantity of 3 then takes 6 again, a net gain of 4 for that component.
            For Each DR As Data.Product.Entity_DetailsRow In Entity_Details.GetList(IdProduct).Rows
                LoadQuantity(DR.IdDetail, DR.Quantity * OldQuantity, CommandConnection)
            Next

            ' Every stored detail row is removed and the submitted set inserted, so a component
            ' dropped from DT_ED simply keeps the stock returned above.
            Entity_Details.Delete(IdProduct, CommandConnection)
            For Each DR As Data.Product.Entity_DetailsRow In DT_ED.Rows
                Entity_Details.AddNew(IdProduct, DR.IdDetail, DR.Quantity, CommandConnection)
                ' DT's row now holds the edited quantity, so the deduction uses the new value.
                UnLoadQuantity(DR.IdDetail, DR.Quantity * DT.Rows(0)(DT.QuantityColumn), CommandConnection)
            Next

            ' Suppliers are replaced the same way as details, so DT_ES must hold the full new
            ' list.
            Entity_Supplier.Delete(IdProduct, CommandConnection)
            For Each DR As Data.Product.Entity_SupplierRow In DT_ES.Rows
                Entity_Supplier.AddNew(IdProduct, DR.IdSupplier, DR.Price, CommandConnection)
            Next

            ' Features are also replaced wholesale from DT_Feature.
            Feature.Delete(IdProduct, CommandConnection)
            For Each DR As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In DT_Feature.Rows

                Feature.AddNew(IdProduct, DR.IdFeature, DR.FeatureValue, CommandConnection)

            Next

            If Transaction = True Then CommandConnection.Transaction.Commit()

        Catch ex As Exception

            If Transaction = True Then CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Soft-deletes a product. It sets IsTrashed, returns component stock and writes a Trash
    ''' history entry. If related records exist, the user sees them in a dialog and can cancel. The
    ''' method returns Cancel in that case and OK after a completed trash.
    ''' </summary>
    Friend Function Trash(ByVal Id As Integer, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As System.Windows.Forms.DialogResult

        DataPLAN_SDK.Rules.Security.HavePermission( _
           Setting.Common.EntityName, _
           DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)


        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection( _
                    Rules.Setting.Archive.StringConnection)
            End If

            Dim DT As New Data.Product.EntityDataTable
            DT = GetSingle(Id, CommandConnection)
            ' Collects records elsewhere that refer to this product, so the user can see them
            ' before it is trashed.
            Dim DTRS As DataPLAN_SDK.Data.Common.RelationShipDataTable = DataPLAN_SDK.Rules.Common.RelationShip.Check( _
                Setting.Common.EntityName, -1, Id)

            If DTRS.Rows.Count > 0 Then
                ' On Cancel, nothing has been written yet. The Finally block still closes an owned
                ' connection.
                If DataPLAN_SDK.Rules.Common.RelationShip.Show(Setting.Common.EntityName, _
                        Setting.Common.EntityDescription, -1, _
                        String.Empty, Id, DT.Rows(0).Item(DT.DescriptionColumn), My.Resources.misc2, DTRS) = System.Windows.Forms.DialogResult.Cancel Then Return System.Windows.Forms.DialogResult.Cancel
            End If


            ' The flag is set in memory here. It is written by the cmdModify below, after the
            ' stock has been returned.
            DT.Rows(0).Item(DT.IsTrashedColumn) = True

            ' Mirrors the deduction AddNew made: each component gets back detail quantity times
            ' this product's quantity.
            For Each DR As Data.Product.Entity_DetailsRow In Entity_Details.GetList(Id).Rows
                LoadQuantity(DR.IdDetail, DR.Quantity * DT.Rows(0)(DT.QuantityColumn), CommandConnection)
            Next

            DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)

            AddHistory(DT, DataPLAN_SDK.Rules.Common.Trash.ActionType.Trash, CommandConnection)

            If Transaction = True Then CommandConnection.Transaction.Commit()

        Catch ex As Exception

            If Transaction = True Then CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

        Return System.Windows.Forms.DialogResult.OK

    End Function

    ''' <summary>
    ''' Reverses Trash for a product. It deducts component stock again by detail quantity times
    ''' product quantity, clears IsTrashed and records an UnTrash history entry. No relationship
    ''' check is made in this direction.
    ''' </summary>
    Friend Sub UnTrash(ByVal Id As Integer, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)


        DataPLAN_SDK.Rules.Security.HavePermission( _
          Setting.Common.EntityName, _
          DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)


        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection( _
                    Rules.Setting.Archive.StringConnection)
            End If

            Dim DT As New Data.Product.EntityDataTable
            ' GetSingle applies no IsTrashed condition, so trashed products can be loaded here.
            DT = GetSingle(Id, CommandConnection)

            For Each DR As Data.Product.Entity_DetailsRow In Entity_Details.GetList(Id).Rows
                UnLoadQuantity(DR.IdDetail, DR.Quantity * DT.Rows(0)(DT.QuantityColumn), CommandConnection)
            Next

            DT.Rows(0).Item(DT.IsTrashedColumn) = False
            DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)

            AddHistory(DT, DataPLAN_SDK.Rules.Common.Trash.ActionType.UnTrash, CommandConnection)

            If Transaction = True Then CommandConnection.Transaction.Commit()

        Catch ex As Exception

            If Transaction = True Then CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Physically removes the product row by Id. Component stock is returned first, but only when
    ''' the product is not already trashed. No history entry is written.
    ''' </summary>
    Friend Sub Delete(ByVal Id As Integer, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)

        DataPLAN_SDK.Rules.Security.HavePermission( _
          Setting.Common.EntityName, _
          DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)

        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection( _
                    Rules.Setting.Archive.StringConnection)
            End If

            Dim DT As Data.Product.EntityDataTable
            DT = GetSingle(Id, CommandConnection)

            ' Trash has already returned the stock of a trashed product, so returning it again
            ' would credit the components twice.
            If Not DT.Rows(0).Item(DT.IsTrashedColumn) Then

                For Each DR As Data.Product.Entity_DetailsRow In Entity_Details.GetList(Id).Rows
                    LoadQuantity(DR.IdDetail, DR.Quantity * DT.Rows(0)(DT.QuantityColumn), CommandConnection)
                Next
            End If

            ' The typed columns' captions are used as the database column names throughout this
            ' module whenever SQL text is built.
            DataPLAN_SDK.Rules.DataAccess.cmdDelete(DT.TableName, " WHERE " & DT.IdColumn.Caption & " = " & Id, CommandConnection)

            If Transaction = True Then CommandConnection.Transaction.Commit()

        Catch ex As Exception

            If Transaction = True Then CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

    End Sub

#Region "History"

    ''' <summary>
    ''' Returns every history row stored for one product Id, with the numeric action code turned
    ''' into display text. This overload always opens, commits and closes its own connection.
    ''' </summary>
    Public Function GetHistoryList(ByVal id As Int64) As Data.Product.Entity_HistoryDataTable

        DataPLAN_SDK.Rules.Security.HavePermission( _
         Setting.Common.EntityName, _
         DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)

        Dim CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = _
           New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)

        Try

            Dim SQL As String

            Dim DT As New Data.Product.Entity_HistoryDataTable
            SQL = "SELECT * " & _
            " FROM " & DT.TableName & _
            " WHERE " & DT.TableName & "." & DT.IdColumn.Caption & "=" & id
            DT = DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, SQL, CommandConnection)

            Dim DT_User As New DataPLAN_SDK.Data.Common.Common_DataPLAN_BankDataTable
            DT_User = DataPLAN_SDK.Rules.Common.Common_DataPLAN_Bank.GetList()


            For Each DR As Data.Product.Entity_HistoryRow In DT.Rows
                ' HistoryAction is not read from the database. It is derived here from
                ' HistoryIdAction by Trash.GetActionTypeString.
                DR.HistoryAction = DataPLAN_SDK.Rules.Common.Trash.GetActionTypeString(DR.HistoryIdAction)
            Next

            GetHistoryList = DT

            CommandConnection.Transaction.Commit()

        Catch ex As Exception

            CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            CommandConnection.Connection.Close()

        End Try

    End Function

    ''' <summary>
    ''' Returns this entity's history rows in the shape of Security_UserActionDataTable, filtered by
    ''' an optional user name and a date window. The time parts of both dates are ignored. The
    ''' window runs from midnight of HistoryDateFrom up to, but not including, 23:59:59 of
    ''' HistoryDateTo.
    ''' </summary>
    Public Function GetHistoryList(ByVal HistoryUsername As String, _
                               ByVal HistoryDateFrom As Date, _
                               ByVal HistoryDateTo As Date) As DataPLAN_SDK.Data.Security.Security_UserActionDataTable

        DataPLAN_SDK.Rules.Security.HavePermission( _
         Setting.Common.EntityName, _
         DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)

        Dim CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = _
           New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)

        Try

            Dim SQL As String

            Dim DT As New DataPLAN_SDK.Data.Security.Security_UserActionDataTable

            SQL = String.Empty

            Dim DTEntity As New Data.Product.Entity_HistoryDataTable
            ' The history table has no columns for entity name, entity description or sub-entity.
            ' Literal values fill them in: the settings' name and description, -1, and '-'.
            ' Settings text containing a quote would end the SQL literal early.
            SQL = "Select " & DTEntity.IdColumn.Caption & ", " & _
            DTEntity.CodeColumn.Caption & " AS " & DT.NameColumn.Caption & ", " & _
            "'" & Setting.Common.EntityName & "' AS " & DT.EntityNameColumn.Caption & ", '" & _
            Setting.Common.EntityDescription & "' AS " & DT.EntityDescriptionColumn.Caption & ", " & _
            "-1" & " AS " & DT.SubEntityTypeColumn.Caption & ", " & _
            "'" & "-" & "' AS " & DT.SubEntityDescriptionColumn.Caption & ", " & _
            DTEntity.HistoryUserColumn.Caption & ", " & _
            DTEntity.HistoryDateColumn.Caption & ", " & _
            DTEntity.HistoryIdActionColumn.Caption & ", " & _
            DTEntity.IsTrashedColumn.Caption & _
            " FROM " & DTEntity.TableName & _
            " WHERE "

            ' An empty user name means all users. The clause ends in " AND " because the date
            ' condition always follows, so the WHERE is always complete.
            If HistoryUsername.Length > 0 Then
                ' Doubling each quote keeps the name inside one SQL string literal. For example,
                ' O'Neil becomes 'O''Neil'.
                SQL &= DTEntity.HistoryUserColumn.Caption & "='" & Replace(HistoryUsername, "'", "''") & "' AND "
            End If

            ' For example, a From value of day D at 15:00 and a To value of day E at 08:00 become
            ' HistoryDate >= D 00:00:00 and HistoryDate < E 23:59:59.
            SQL &= DTEntity.HistoryDateColumn.Caption & ">=" & QueryFormat.DateTime(New Date(HistoryDateFrom.Year, HistoryDateFrom.Month, HistoryDateFrom.Day, 0, 0, 0)) & _
                " AND " & DTEntity.HistoryDateColumn.Caption & "<" & QueryFormat.DateTime(New Date(HistoryDateTo.Year, HistoryDateTo.Month, HistoryDateTo.Day, 23, 59, 59)) & _
                " ORDER BY " & DT.IdColumn.Caption & "," & DT.HistoryUserColumn.Caption & "," & DT.HistoryDateColumn.Caption

            DT = DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, SQL, CommandConnection)

            For Each DR As DataPLAN_SDK.Data.Security.Security_UserActionRow In DT.Rows
                ' HistoryIdAction is cast to the Trash.ActionType enum before the lookup that
                ' produces the display text.
                DR.HistoryAction = DataPLAN_SDK.Rules.Common.Trash.GetActionTypeString(CType(DR.HistoryIdAction, DataPLAN_SDK.Rules.Common.Trash.ActionType))
            Next

            ' Fills the image column of the returned rows with the product icon resource.
            FillImage(DT, DT.ImageColumn.Caption, My.Resources.misc2)

            GetHistoryList = DT

            CommandConnection.Transaction.Commit()

        Catch ex As Exception

            CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            CommandConnection.Connection.Close()

        End Try

    End Function

#End Region

#Region "FILE"

    ''' <summary>
    ''' Replaces the stored photo bytes and file extension of one product. It reloads the row by Id
    ''' and writes it back, so the other fields keep their stored values. No history entry is
    ''' written.
    ''' </summary>
    Friend Sub ModifyFilePhotoBody( _
        ByVal Id As Long, _
        ByVal file() As Byte, ByVal extension As String, _
        Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)

        DataPLAN_SDK.Rules.Security.HavePermission( _
            Setting.Common.EntityName, _
            DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)


        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection( _
                    Rules.Setting.Archive.StringConnection)
            End If

            Dim DT As New Data.Product.EntityDataTable
            DT = GetSingle(Id, CommandConnection)

            ' The item is addressed by the column caption string, the same name used for the
            ' database column.
            DT.Rows(0).Item(DT.FilePhotoBodyColumn.Caption) = file
            DT.Rows(0).Item(DT.FilePhotoExtensionColumn.Caption) = extension

            DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)

            If Transaction = True Then CommandConnection.Transaction.Commit()

        Catch ex As Exception
            If Transaction = True Then CommandConnection.Transaction.Rollback()
            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Same as ModifyFilePhotoBody, but for the product sheet bytes and extension.
    ''' </summary>
    Friend Sub ModifyFileSheetBody( _
    ByVal Id As Long, _
    ByVal file() As Byte, ByVal extension As String, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)

        DataPLAN_SDK.Rules.Security.HavePermission( _
           Setting.Common.EntityName, _
           DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)


        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection( _
                    Rules.Setting.Archive.StringConnection)
            End If

            Dim DT As New Data.Product.EntityDataTable
            DT = GetSingle(Id, CommandConnection)

            ' The sheet body and extension are set together, so the extension always describes the
            ' bytes stored with it.
            DT.Rows(0).Item(DT.FileSheetBodyColumn.Caption) = file
            DT.Rows(0).Item(DT.FileSheetExtensionColumn.Caption) = extension


            DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)

            If Transaction = True Then CommandConnection.Transaction.Commit()


        Catch ex As Exception
            If Transaction = True Then CommandConnection.Transaction.Rollback()
            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

    End Sub

#End Region

#Region "LIST"

    ''' <summary>
    ''' Searches non-trashed products in two stages. SQL conditions built from the text fields go to
    ''' GetList(Condition). The supplier and feature criteria are then applied in memory, by
    ''' deleting the rows that fail them.
    ''' </summary>
    Public Function GetList(ByVal filter As SearchFilter, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.Product.EntityDataTable

        DataPLAN_SDK.Rules.Security.HavePermission( _
            Setting.Common.EntityName, _
            DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)

        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = _
                   New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)
            End If

            Dim SQL As String = String.Empty
            Dim DT As New Data.Product.EntityDataTable
            ' A pattern with % on both sides means "contains". For example, Code "ab" matches
            ' "xaby".
            If filter.Code <> String.Empty Then
                SQL &= DT.CodeColumn.Caption & " LIKE '%" & Replace(filter.Code, "'", "''") & "%' AND "
            End If

            If filter.Description <> String.Empty Then
                SQL &= DT.DescriptionColumn.Caption & " LIKE '%" & Replace(filter.Description, "'", "''") & "%' AND "
            End If

            ' Accepts true/false in any case, or an integer, and rejects other text with a
            ' FormatException.
            If filter.IsAssembled <> String.Empty Then
                SQL &= DT.IsAssembledColumn.Caption & "=" & FormatBooleanForQuery(filter.IsAssembled) & " AND "
            End If

            ' Both ends must be filled in; a single bound is ignored. Commas become dots so that
            ' "1,5" parses as 1.5 under the invariant culture. These assignments also change the
            ' caller's filter object.
            If filter.QuantityFrom <> String.Empty And filter.QuantityTo <> String.Empty Then

                filter.QuantityFrom = Replace(filter.QuantityFrom, ",", ".")
                filter.QuantityTo = Replace(filter.QuantityTo, ",", ".")

                SQL &= DT.QuantityColumn.Caption & " >=" & FormatNumberForQuery(filter.QuantityFrom) & _
                    " AND " & DT.QuantityColumn.Caption & " <=" & FormatNumberForQuery(filter.QuantityTo) & _
                    " AND "

            End If


            If filter.PriceFrom <> String.Empty And filter.PriceTo <> String.Empty Then

                filter.PriceFrom = Replace(filter.PriceFrom, ",", ".")
                filter.PriceTo = Replace(filter.PriceTo, ",", ".")

                SQL &= DT.PriceColumn.Caption & " >=" & FormatNumberForQuery(filter.PriceFrom) & _
                    " AND " & DT.PriceColumn.Caption & " <=" & FormatNumberForQuery(filter.PriceTo) & _
                    " AND "

            End If

            ' Every clause ends in " AND ", so removing the last four characters drops the final
            ' "AND " and leaves a space. For example, a Code of "ab" alone gives " WHERE <trashed
            ' column>=FALSE AND <code column> LIKE '%ab%' ".
            If SQL.Length > 0 Then
                SQL = " AND " & Left(SQL, SQL.Length - 4)
            End If

            SQL = " WHERE " & DT.IsTrashedColumn.Caption & "=FALSE" & SQL

            ' The condition overload runs the query and also recomputes the price of assembled
            ' products.
            DT = GetList(SQL)

            ' Loads every product-supplier link, then deletes each product that has no link to the
            ' chosen supplier.
            If filter.IdSupplier <> String.Empty Then

                Dim DT_E_S As Data.Product.Entity_SupplierDataTable = _
                    Entity_Supplier.GetList(String.Empty, CommandConnection)

                ' Rows are walked from last to first, so the remaining indexes stay valid if
                ' Delete removes a row at once. AcceptChanges below drops the rows marked deleted.
                For c = DT.Rows.Count - 1 To 0 Step -1

                    ' This is a DataTable.Select expression, not SQL. A product survives if some
                    ' link pairs its Id with the supplier id, which is formatted as a number
                    ' first.
                    If DT_E_S.Select(DT_E_S.IdColumn.Caption & "=" & DT.Rows(c).Item(DT.IdColumn) & " AND " & _
                        DT_E_S.IdSupplierColumn.Caption & "=" & FormatNumberForQuery(filter.IdSupplier)).Length = 0 Then

                        DT.Rows(c).Delete()

                    End If

                Next
                DT.AcceptChanges()
            End If

            ' Only filled-in features trigger the per-product check. That check loads each
            ' remaining product's features with one query per product.
            Dim DR_FT() As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow = filter.Feature.Select( _
                filter.Feature.FeatureValueColumn.Caption & "<>''")
            If DR_FT.Length > 0 Then

                For n As Integer = DT.Rows.Count - 1 To 0 Step -1

                    Dim DR_Ex As Data.Product.EntityRow = DT.Rows(n)
                    Dim DT_FT As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable = _
                        Feature.GetList(DR_Ex.Id, CommandConnection)

                    For Each DR As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In filter.Feature.Rows
                        ' Features with IdType 5 match as a substring, using the DataTable Like
                        ' wildcard *. Any other type needs exact equality, and an empty value adds
                        ' no condition for that feature.
                        Select Case DR.IdType
                            Case 5
                                SQL = DT_FT.FeatureValueColumn.Caption & " Like '*" & Replace(DR.FeatureValue, "'", "''") & "*'"
                            Case Else
                                If DR.FeatureValue <> String.Empty Then
                                    SQL = DT_FT.FeatureValueColumn.Caption & "='" & Replace(DR.FeatureValue, "'", "''") & "'"
                                Else
                                    SQL = String.Empty
                                End If

                        End Select
                        ' The SQL variable is reused here to hold a DataTable filter expression.
                        If SQL <> String.Empty Then
                            DR_FT = DT_FT.Select(DT_FT.IdFeatureColumn.Caption & "=" & DR.IdFeature & " AND " & _
                                      SQL)
                            ' A product with no feature row that matches is removed. Once it is
                            ' deleted, its remaining features need no check.
                            If DR_FT.Length = 0 Then
                                DR_Ex.Delete()
                                Exit For
                            End If
                        End If
                    Next

                Next
                DT.AcceptChanges()
            End If

            If Transaction = True Then CommandConnection.Transaction.Commit()

            Return DT


        Catch ex As Exception

            If Transaction = True Then CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

    End Function

    ''' <summary>
    ''' Turns user text into a number literal for query text. It parses with the invariant culture,
    ''' allows signs, decimals and exponents, and rejects NaN and infinity. The "R" round-trip
    ''' format writes the number back without thousands separators. For example, "1.5" stays "1.5"
    ''' and "1e3" becomes "1000".
    ''' </summary>
    Private Function FormatNumberForQuery(ByVal value As String) As String
        Dim number As Double
        If Not Double.TryParse(value, System.Globalization.NumberStyles.Float, _
                System.Globalization.CultureInfo.InvariantCulture, number) _
            OrElse Double.IsNaN(number) OrElse Double.IsInfinity(number) Then
            Throw New FormatException("Valore numerico non valido: " & value)
        End If
        Return number.ToString("R", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Maps true/false in any case to TRUE or FALSE. Otherwise it passes an integer through as
    ''' digits, so "-1" stays "-1". Any other text throws a FormatException.
    ''' </summary>
    Private Function FormatBooleanForQuery(ByVal value As String) As String
        Dim flag As Boolean
        If Boolean.TryParse(value, flag) Then
            Return If(flag, "TRUE", "FALSE")
        End If
        Dim number As Integer
        If Integer.TryParse(value, System.Globalization.NumberStyles.Integer, _
                System.Globalization.CultureInfo.InvariantCulture, number) Then
            Return number.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Throw New FormatException("Valore non valido: " & value)
    End Function

    ''' <summary>
    ''' Condition is appended unchanged after the FROM clause, so it must be empty or start with
    ''' WHERE. Results are ordered by code, then description. For each assembled product, the Price
    ''' in the returned table is replaced by the sum of its details' quantity times price. For
    ''' example, details of 2 × 3.5 and 1 × 4 give 11.
    ''' </summary>
    Public Function GetList(ByVal Condition As String, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.Product.EntityDataTable

        DataPLAN_SDK.Rules.Security.HavePermission( _
            Setting.Common.EntityName, _
            DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)

        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = _
                   New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)
            End If

            Dim SQL As String

            Dim DT As New Data.Product.EntityDataTable

            SQL = "SELECT * FROM " & DT.TableName
            SQL &= " " & Condition & _
                " ORDER BY " & DT.CodeColumn.Caption & "," & DT.DescriptionColumn.Caption

            DT = DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, SQL, CommandConnection)

            For Each DR As Data.Product.EntityRow In DT.Rows
                If DR.IsAssembled Then
                    ' The sum starts at zero, so an assembled product whose detail list comes back
                    ' empty shows a price of 0.
                    Dim price As Double = 0
                    For Each DR_ED As Data.Product.Entity_DetailsRow In Entity_Details.GetList(DR.Id).Rows
                        price += DR_ED.Quantity * DR_ED.Price
                    Next
                    DR.Price = price
                End If
            Next

            If Transaction = True Then CommandConnection.Transaction.Commit()

            Return DT


        Catch ex As Exception

            If Transaction = True Then CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

    End Function

    ''' <summary>
    ''' Loads one product by Id with no IsTrashed condition, so trashed products are found too. An
    ''' unknown Id gives an empty table, yet the callers here index Rows(0) directly.
    ''' </summary>
    Public Function GetSingle(ByVal Id As Long, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.Product.EntityDataTable

        DataPLAN_SDK.Rules.Security.HavePermission( _
            Setting.Common.EntityName, _
            DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)

        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = _
                   New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)
            End If

            Dim DT As New Data.Product.EntityDataTable
            GetSingle = GetList(" WHERE " & DT.IdColumn.Caption & " = " & Id, CommandConnection)

            If Transaction = True Then CommandConnection.Transaction.Commit()


        Catch ex As Exception

            If Transaction = True Then CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try


    End Function

    ''' <summary>
    ''' Lists non-trashed products whose quantity is below their minimal stock, comparing the two
    ''' columns of the same row.
    ''' </summary>
    Public Function GetListStock() As Data.Product.EntityDataTable
        Dim DT As New Data.Product.EntityDataTable
        Return GetList("WHERE " & DT.TableName & "." & DT.QuantityColumn.Caption & "<" & DT.TableName & "." & DT.StockMinimalColumn.Caption & _
            " AND " & DT.IsTrashedColumn.Caption & "=FALSE", Nothing)
    End Function

    ''' <summary>
    ''' Builds a price list by merging four queries into DT_O: the base price, the
    ''' price-by-quantity, client-specific prices and category prices. Each query's rows get their
    ''' own icon. The Code and Description filters apply to all four queries. IdClient narrows only
    ''' the client query, and IdCategory only the category query.
    ''' </summary>
    Public Function GetListForList(ByVal Code As String, ByVal Description As String, _
    ByVal IdClient As String, ByVal IdCategory As String, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.Product.EntityForListDataTable

        DataPLAN_SDK.Rules.Security.HavePermission( _
         Setting.Common.EntityName, _
         DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)

        Dim Transaction As Boolean

        Dim DT As New Data.Product.EntityForListDataTable
        Dim DT_O As New Data.Product.EntityForListDataTable

        Try


            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = _
                   New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)
            End If

            Dim SQL As String

            Dim DT_E As New Data.Product.EntityDataTable

            Dim Condition As String = String.Empty
            If Code <> String.Empty Then
                Condition &= DT_E.CodeColumn.Caption & " LIKE '%" & Replace(Code, "'", "''") & "%' AND "
            End If

            If Description <> String.Empty Then
                Condition &= DT_E.TableName & "." & DT_E.DescriptionColumn.Caption & " LIKE '%" & Replace(Description, "'", "''") & "%' AND "
            End If

            ' Trims the final "AND " and adds WHERE. The same Condition is then appended to each
            ' of the four queries.
            If Condition.Length > 0 Then
                Condition = Left(Condition, Condition.Length - 4)
                Condition = " WHERE " & Condition
            End If

            'PRODUCT
            SQL = "SELECT " & DT_E.IdColumn.Caption & ", " & _
             DT_E.CodeColumn.Caption & ", " & _
             DT_E.DescriptionColumn.Caption & " AS " & DT.InfoColumn.Caption & ", " & _
             DT_E.FilePhotoBodyColumn.Caption & ", " & _
             DT_E.FilePhotoExtensionColumn.Caption & ", " & _
             DT_E.FileSheetBodyColumn.Caption & ", " & _
             DT_E.FileSheetExtensionColumn.Caption & ", " & _
             DT_E.PriceColumn.Caption & " AS " & DT.TotalColumn.Caption & _
             " FROM " & DT_E.TableName
            If Condition.Length > 0 Then
                SQL &= Condition
            End If

            DT = New Data.Product.EntityForListDataTable
            DT = DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, SQL, CommandConnection)
            FillImage(DT, DT.ImageColumn.Caption, My.Resources.misc2)
            DT_O.Merge(DT)

            'PRICE BY QUANTITY
            SQL = "SELECT " & DT_E.IdColumn.Caption & ", " & _
            DT_E.CodeColumn.Caption & ", " & _
            DT_E.PriceByQuantityColumn.Caption & "&' se > '&" & DT_E.QuantityForPriceByQuantityColumn.Caption & " AS " & DT.InfoColumn.Caption & ", " & _
            DT_E.FilePhotoBodyColumn.Caption & ", " & _
             DT_E.FilePhotoExtensionColumn.Caption & ", " & _
             DT_E.FileSheetBodyColumn.Caption & ", " & _
             DT_E.FileSheetExtensionColumn.Caption & ", " & _
            DT_E.PriceByQuantityColumn.Caption & " AS " & DT.TotalColumn.Caption & _
            " FROM " & DT_E.TableName
            If Condition.Length > 0 Then
                SQL &= Condition
            End If

            DT = New Data.Product.EntityForListDataTable
            DT = DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, SQL, CommandConnection)
            FillImage(DT, DT.ImageColumn.Caption, My.Resources.misc2_quantity)
            DT_O.Merge(DT)

            'CLIENT 
            Dim DTEO_C As New Data.Product.EntityForClientDataTable

            SQL = "SELECT " & DT_E.TableName & "." & DT_E.IdColumn.Caption & ", " & _
            DT_E.CodeColumn.Caption & ", " & _
            "'Cliente: '&" & DTEO_C.PeopleNameColumn.Caption & " AS " & DT.InfoColumn.Caption & ", " & _
            DT_E.FilePhotoBodyColumn.Caption & ", " & _
            DT_E.FilePhotoExtensionColumn.Caption & ", " & _
            DT_E.FileSheetBodyColumn.Caption & ", " & _
            DT_E.FileSheetExtensionColumn.Caption & ", " & _
            DTEO_C.TableName & "." & DTEO_C.PriceColumn.Caption & " AS " & DT.TotalColumn.Caption & _
             " FROM " & DT_E.TableName & _
             " INNER JOIN " & DTEO_C.TableName & _
             " ON " & DT_E.TableName & "." & DT_E.IdColumn.Caption & _
             "=" & DTEO_C.TableName & "." & DTEO_C.IdColumn.Caption
            If Condition.Length > 0 Then
                SQL &= Condition
                ' A client id above zero limits the rows to that client's prices. Otherwise prices
                ' for every client are listed. The clause joins the Condition with AND, or starts
                ' the WHERE when there is no Condition.
                If IdClient > 0 Then
                    SQL &= " AND " & DTEO_C.IdClientColumn.Caption & "=" & IdClient
                End If
            Else
                If IdClient > 0 Then
                    SQL &= " WHERE " & DTEO_C.IdClientColumn.Caption & "=" & IdClient
                End If
            End If

            DT = New Data.Product.EntityForListDataTable
            DT = DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, SQL, CommandConnection)
            FillImage(DT, DT.ImageColumn.Caption, My.Resources.miscUser)
            DT_O.Merge(DT)


            'GROUP
            Dim DTEO_C_G As New Data.Product.CategoryForEntityDataTable
            Dim DT_G As New Data.Product.CategoryDataTable

            ' Total is the product price multiplied by the category's discount column as stored.
            ' For example, a price of 10 with a discount of 0.9 gives 9.
            SQL = "SELECT " & DT_E.TableName & "." & DT_E.IdColumn.Caption & ", " & _
            DT_E.CodeColumn.Caption & ", " & _
            "'Categoria: '&" & DT_G.TableName & "." & DT_G.DescriptionColumn.Caption & " AS " & DT.InfoColumn.Caption & ", " & _
            DT_E.FilePhotoBodyColumn.Caption & ", " & _
            DT_E.FilePhotoExtensionColumn.Caption & ", " & _
            DT_E.FileSheetBodyColumn.Caption & ", " & _
            DT_E.FileSheetExtensionColumn.Caption & ", " & _
            DT_E.TableName & "." & DT_E.PriceColumn.Caption & "*" & DT_G.TableName & "." & DT_G.DiscountColumn.Caption & " AS " & DT.TotalColumn.Caption & _
             " FROM " & DT_G.TableName & _
             " INNER JOIN (" & DT_E.TableName & _
             " INNER JOIN " & DTEO_C_G.TableName & _
             " ON " & DT_E.TableName & "." & DT.IdColumn.Caption & _
             "=" & DTEO_C_G.TableName & "." & DTEO_C_G.IdEntityColumn.Caption & ")" & _
             " ON " & DT_G.TableName & "." & DT_G.IdColumn.Caption & _
             "=" & DTEO_C_G.TableName & "." & DTEO_C_G.IdCategoryColumn.Caption
            If Condition.Length > 0 Then
                SQL &= Condition
                ' The category id is handled the same way as IdClient above, narrowing only this
                ' query.
                If IdCategory > 0 Then
                    SQL &= " AND " & DTEO_C_G.IdCategoryColumn.Caption & "=" & IdCategory
                End If
            Else
                If IdCategory > 0 Then
                    SQL &= " WHERE " & DTEO_C_G.IdCategoryColumn.Caption & "=" & IdCategory
                End If
            End If

            DT = New Data.Product.EntityForListDataTable
            DT = DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, SQL, CommandConnection)

            FillImage(DT, DT.ImageColumn.Caption, My.Resources.box)
            DT_O.Merge(DT)


            If Transaction = True Then CommandConnection.Transaction.Commit()

            Return DT_O

        Catch ex As Exception

            If Transaction = True Then CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

    End Function

    ''' <summary>
    ''' Lists the products that may be used as components of IdProduct: not trashed, not themselves
    ''' assembled, and not the product itself. This stops a product from containing itself or
    ''' another assembled product.
    ''' </summary>
    Public Function GetListFromDetail(ByVal IdProduct As Integer) As Data.Product.EntityDataTable

        Dim DT As New Data.Product.EntityDataTable

        Return GetList("WHERE " & DT.TableName & "." & DT.IdColumn.Caption & "<>" & IdProduct & " AND " & DT.TableName & "." & DT.IsAssembledColumn.Caption & "=FALSE AND " & DT.IsTrashedColumn.Caption & "=FALSE", Nothing)

    End Function

    ''' <summary>
    ''' Applies a batch of stock movements in one owned transaction. For each caller row it adds
    ''' (Load) or subtracts (UnLoad) the row's Quantity from the stored quantity, overwrites
    ''' Description, Price and Iva with the caller's values, and records an Update history entry.
    ''' For example, stored 10 plus a Load of 3 gives 13, and an UnLoad of 3 gives 7.
    ''' </summary>
    Friend Sub Action(ByVal DT_M As Data.Product.EntityDataTable, ByVal selectedAction As ActionType)

        DataPLAN_SDK.Rules.Security.HavePermission( _
          Setting.Common.EntityName, _
          DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)


        Dim CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = _
           New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)

        Try

            Dim DT As New Data.Product.EntityDataTable

            For Each DR_M As Data.Product.EntityRow In DT_M.Rows
                DT = GetSingle(DR_M.Id, CommandConnection)
                Select Case selectedAction
                    Case ActionType.Load
                        DT.Rows(0).Item(DT.QuantityColumn) += DR_M.Quantity
                    Case ActionType.UnLoad
                        DT.Rows(0).Item(DT.QuantityColumn) -= DR_M.Quantity
                End Select
                DT.Rows(0).Item(DT.DescriptionColumn) = DR_M.Description
                DT.Rows(0).Item(DT.PriceColumn) = DR_M.Price
                DT.Rows(0).Item(DT.IvaColumn) = DR_M.Iva
                DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)

                AddHistory(DT, DataPLAN_SDK.Rules.Common.Trash.ActionType.Update, CommandConnection)
            Next

            ' Commits every row together; a failure on any row rolls back the whole batch.
            CommandConnection.Transaction.Commit()

        Catch ex As Exception

            CommandConnection.Transaction.Rollback()

            Throw ex

        Finally

            CommandConnection.Connection.Close()

        End Try

    End Sub

    Public Enum PrintReportname
        Entity
    End Enum

    ''' <summary>
    ''' Wraps DT as the single report data source, named "Product_" followed by the table's ToString
    ''' text. It then opens a preview of rptEntity.rdlc under the entity's name and description,
    ''' parented to MdiParent.
    ''' </summary>
    Friend Sub Print(ByVal DT As Data.Product.EntityDataTable, ByVal ReportName As PrintReportname, ByVal MdiParent As System.Windows.Forms.Form)

        Dim DS_O As New xPlanToolkit.Windows.Form.Report.DataSourceObject()
        DS_O.Name = "Product_" & DT.ToString
        DS_O.Value = DT
        Dim DS_Ls As New List(Of xPlanToolkit.Windows.Form.Report.DataSourceObject)
        DS_Ls.Add(DS_O)

        Dim rptName As String = "rptEntity.rdlc"

        DataPLAN_SDK.Rules.Report.Preview( _
            String.Empty, _
            Setting.Common.EntityName, _
            rptName, _
            DS_Ls, _
            Setting.Common.EntityDescription, _
            MdiParent, _
            Nothing)

    End Sub

    ''' <summary>
    ''' Subtracts quantity from one product's stored stock, using the caller's connection. Because
    ''' the connection is required here, the change always joins the caller's transaction. The
    ''' product Id must exist, since Rows(0) is read without a check.
    ''' </summary>
    Public Sub UnLoadQuantity(ByVal id As Integer, ByVal quantity As Single, _
    ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection)

        Dim DT As New Data.Product.EntityDataTable
        DT = GetList("WHERE " & DT.IdColumn.Caption & "=" & id, CommandConnection)

        DT.Rows(0).Item(DT.QuantityColumn) -= quantity

        DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)

    End Sub

    ''' <summary>
    ''' Mirror of UnLoadQuantity that adds quantity to the stored stock. It is used when components
    ''' get back stock from a product.
    ''' </summary>
    Public Sub LoadQuantity(ByVal id As Integer, ByVal quantity As Single, _
    ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection)

        Dim DT As New Data.Product.EntityDataTable
        DT = GetList("WHERE " & DT.IdColumn.Caption & "=" & id, CommandConnection)

        DT.Rows(0).Item(DT.QuantityColumn) += quantity

        DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)

    End Sub

    ''' <summary>
    ''' Returns True when another non-trashed product already uses this code, so trashed products do
    ''' not block a code. Any exception also gives True, so a lookup failure counts as a duplicate.
    ''' </summary>
    Public Function IsCodePresent(ByVal code As String, ByVal id As Integer) As Boolean
        Try
            Dim SQL As String
            Dim DT As New Data.Product.EntityDataTable
            SQL = " WHERE " & DT.TableName & "." & DT.IdColumn.Caption & "<>" & id &
                    " AND " & DT.CodeColumn.Caption & " = '" & Replace(code, "'", "''") & "' AND " & DT.IsTrashedColumn.Caption & "=FALSE"
            DT = GetList(SQL)
            Return DT.Rows.Count > 0
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns the lowest price that applies. Candidates are the default price, the
    ''' price-by-quantity (only when the threshold is above zero and Quantity strictly exceeds it),
    ''' the category price and the client price (each only when above zero). Any error returns -1.
    ''' For example, default 10, threshold 100, price-by-quantity 8 and Quantity 150 give 8. A
    ''' category price of 9 leaves 8, and a client price of 7.5 gives 7.5. With Quantity 100 the
    ''' result would be 10 before the category and client prices are checked.
    ''' </summary>
    Public Function GetPrice(ByVal IdEntity As Integer, ByVal IdClient As Integer, ByVal Quantity As Single, _
        Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Double

        Dim Transaction As Boolean

        Try

            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = _
                   New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)
            End If

            Dim DT As Data.Product.EntityDataTable = GetSingle(IdEntity, CommandConnection)
            Dim PriceDefault = CDbl(DT.Rows(0).Item(DT.PriceColumn))
            Dim PriceByQuantity As Double
            If DT.Rows(0).Item(DT.QuantityForPriceByQuantityColumn) > 0 _
                AndAlso Quantity > DT.Rows(0).Item(DT.QuantityForPriceByQuantityColumn) Then
                PriceByQuantity = DT.Rows(0).Item(DT.PriceByQuantityColumn)
            Else
                PriceByQuantity = PriceDefault
            End If
            Dim PriceGroup As Double = CategoryForEntity.GetPrice(IdEntity, IdClient, CommandConnection)
            Dim PriceClient As Double = EntityForClient.GetPrice(IdEntity, IdClient, CommandConnection)

            Dim Price = PriceDefault
            ' Math.Min keeps the default price when the price-by-quantity is higher.
            Price = Math.Min(PriceByQuantity, Price)
            If PriceGroup > 0 Then Price = Math.Min(PriceGroup, Price)
            If PriceClient > 0 Then Price = Math.Min(PriceClient, Price)

            Return Price

        Catch ex As Exception

            If Transaction = True Then CommandConnection.Transaction.Rollback()
            Return -1

        Finally

            If Transaction = True Then _
                CommandConnection.Connection.Close()

        End Try

    End Function


#End Region

#End Region

#Region "Windows"

    'CLASIC 
    Friend Function ShowEntity(Optional ByVal id As Integer = 0) As System.Windows.Forms.DialogResult
        ' Opens frmEntity_Single for id modally, returns its dialog result and disposes the form
        ' once it closes.
        Dim _windows As New Forms.Entity.frmEntity_Single(id)
        ShowEntity = _windows.ShowDialog
        _windows.Dispose()
        _windows = Nothing
    End Function

#End Region

End Module
End Namespace
