Namespace Rules
Partial Public Module Entity

#Region "History"
    ' The name the host's permission checks take for this library's products (History among them).
    Friend ReadOnly Entity_Security As String = Setting.Common.EntityName

    ''' <summary>
    ''' Copies each row of DT into Entity_History with the signed-in user, the action and the time.
    ''' The caller has already checked its own permission.
    ''' </summary>
    Friend Sub AddHistory(ByVal DT As Data.Product.EntityDataTable, _
    ByVal Action As DataPLAN_SDK.Rules.Common.Trash.ActionType, _
    Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)

        Dim Transaction As Boolean
        Try
            If IsNothing(CommandConnection) Then
                Transaction = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)
            End If

            Dim DTH As New Data.Product.Entity_HistoryDataTable
            For Each DR As System.Data.DataRow In DT.Rows
                Dim DRH As System.Data.DataRow = DTH.NewRow
                For Each DC As System.Data.DataColumn In DT.Columns
                    If DTH.Columns.Contains(DC.ColumnName) Then DRH(DC.ColumnName) = DR(DC)
                Next
                DRH(DTH.HistoryUserColumn) = DataPLAN_SDK.Rules.Security.UserName
                DRH(DTH.HistoryIdActionColumn) = CShort(Action)
                DRH(DTH.HistoryDateColumn) = Date.Now
                DTH.Rows.Add(DRH)
            Next
            DataPLAN_SDK.Rules.DataAccess.cmdInsert(DTH, CommandConnection, False)

            If Transaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If Transaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If Transaction Then CommandConnection.Connection.Close()
        End Try

    End Sub
#End Region
End Module
End Namespace
