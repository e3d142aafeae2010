Namespace Rules
''' <summary>
''' A product's stored feature values (table Feature); the feature definitions are the host's.
''' </summary>
Public Module Feature

#Region "SELECT"
    ''' <summary>
    ''' The host's feature definitions for this library, each with the product's stored value when
    ''' it has one. The definitions live in the host's own database, so no connection of ours goes
    ''' with them.
    ''' </summary>
    Public Function GetList(ByVal IdEntity As Long, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable
        ' Read permission is checked before any connection is created.
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
        Dim Local As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                Local = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            Dim DT As New Data.Product.FeatureDataTable
            ' IdEntity goes in as @p0, so only this product's stored values are loaded.
            Using Cmd As System.Data.IDbCommand = Setting.Archive.NewCommand(CommandConnection, "SELECT * FROM " & DT.TableName & " WHERE " & DT.IdColumn.Caption & "=@p0", IdEntity), Reader As System.Data.IDataReader = Cmd.ExecuteReader()
                DT.Load(Reader)
            End Using
            ' The returned list is the host's definitions for this library. The product's own rows
            ' only fill in values.
            Dim DTD As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable = DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList(Setting.Common.EntityName, Nothing)
            For Each DR As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In DTD.Rows
                ' Every stored row is compared with every definition, so the work grows with the
                ' number of definitions times the number of stored values.
                For Each DR_F As Data.Product.FeatureRow In DT.Rows
                    ' The stored IdFeature is text, so the definition's id goes through CStr
                    ' before the comparison. If several stored rows match, the last one read wins.
                    ' A definition with no match keeps the FeatureValue it came with. ToString
                    ' turns a DBNull value into an empty string.
                    If DR_F.IdFeature = CStr(DR.IdFeature) Then DR.FeatureValue = DR_F.Item(DT.FeatureValueColumn).ToString
                Next
            Next
            ' The product's own rows are not returned, only the definitions with their values
            ' filled in.
            GetList = DTD
            If Local Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If Local Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If Local Then CommandConnection.Connection.Close()
        End Try
    End Function
#End Region
#Region "INSERT"
    Friend Sub AddNew(ByVal IdEntity As Long, ByVal IdFeature As String, ByVal FeatureValue As String, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        ' Writing a value needs Save permission.
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)
        Dim Local As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                Local = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            Dim DT As New Data.Product.FeatureDataTable
            Dim DR As Data.Product.FeatureRow = DT.NewRow
            DR.Id = IdEntity
            DR.IdFeature = IdFeature
            DR.FeatureValue = FeatureValue
            DT.Rows.Add(DR)
            ' The value is stored as a new row on CommandConnection. With a caller's connection it
            ' is committed only when that caller commits.
            DataPLAN_SDK.Rules.DataAccess.cmdInsert(DT, CommandConnection, False)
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
    ''' <summary>
    ''' Removes every stored feature value of the product.
    ''' </summary>
    Friend Sub Delete(ByVal IdEntity As Long, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)
        Dim Local As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                Local = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            Dim DT As New Data.Product.FeatureDataTable
            ' Only the product id filters this delete, so every feature value of the product goes
            ' at once. A product with no stored values simply deletes nothing.
            Setting.Archive.NewCommand(CommandConnection, "DELETE FROM " & DT.TableName & " WHERE " & DT.IdColumn.Caption & " = @p0", IdEntity).ExecuteNonQuery()
            If Local Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If Local Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If Local Then CommandConnection.Connection.Close()
        End Try
    End Sub
#End Region
#Region "UPDATE"
    ''' <summary>
    ''' Drops the stored values of every feature the host no longer defines for this library (all
    ''' of them when it defines none). The host's ids go in as parameters.
    ''' </summary>
    Friend Sub UpDateFeature(Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Save)
        Dim Local As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                Local = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            Dim DT As New Data.Product.FeatureDataTable
            ' Ids holds the parameter values and Names holds the matching placeholders, kept in
            ' step by index.
            Dim Ids As New List(Of Object), Names As New List(Of String)
            For Each DR As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList(Setting.Common.EntityName, Nothing).Rows
                ' The name is built from Ids.Count before the id is added, so the first definition
                ' gets @p0, the next @p1, and so on.
                Names.Add("@p" & Ids.Count)
                ' The ids are stored as text to match the text IdFeature column, as the comparison
                ' in GetList also does.
                Ids.Add(CStr(DR.IdFeature))
            Next
            Dim CommandText As String = "DELETE FROM " & DT.TableName
            ' For example, with definitions 3 and 8 the command becomes DELETE FROM the table
            ' WHERE the IdFeature column NOT IN (@p0,@p1), with @p0 = "3" and @p1 = "8", so rows
            ' for any other feature are removed. With no definitions, no WHERE is added and every
            ' stored value is deleted.
            If Ids.Count > 0 Then CommandText &= " WHERE " & DT.IdFeatureColumn.Caption & " NOT IN (" & String.Join(",", Names) & ")"
            ' The delete spans all products, not one. Ids.ToArray() passes the values in
            ' placeholder order, or an empty array when the host defines no features.
            Setting.Archive.NewCommand(CommandConnection, CommandText, Ids.ToArray()).ExecuteNonQuery()
            If Local Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If Local Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If Local Then CommandConnection.Connection.Close()
        End Try
    End Sub
#End Region
End Module
End Namespace
