' Holds this module's fixed identity and builds the Jet OLE DB connection string to an .mdb file
' named after the entity inside the current archive folder. Settings reads and writes rows of a
' name/value settings table over that connection. DB.Version reads four numeric settings on one
' shared connection and assembles them into a Version. The methods share one pattern: an optional
' caller connection, opened locally when absent, and committed or rolled back and closed only by
' whichever side opened it.
Imports System.IO
Namespace Rules.Setting
    Public Module Common
        ''' <summary>
        ''' EntityName is both the database file name and the entity label written into query
        ''' results in the other Rules modules.
        ''' </summary>
        Public EntityName As String = "ProductLibrary"
        Public EntityDescription As String = "Gestione magazzino"
        Friend EntityDependance As String() = New String() {"PeopleClientLibrary", "PeopleSupplierLibrary"}
    End Module

    Public Module Archive
        Private ArchivePassword As String = "ARCHIVE_PASSWORD_PLACEHOLDER"
        Public ReadOnly Property StringConnection() As String
            Get
                ' The path is archive root, then current archive, then EntityName plus ".mdb";
                ' with root A and current archive B, Data Source is A\B\ProductLibrary.mdb.
                Return "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(IO.Path.Combine(DataPLAN_SDK.Rules.Archives.ArchivePath, DataPLAN_SDK.Rules.Setting.SettingArchive.ArchiveCurrent), Common.EntityName) & ".mdb;Jet OLEDB:Database Password=" & ArchivePassword
            End Get
        End Property

        ''' <summary>
        ''' A command on the caller's connection and transaction, with Values as parameters @p0,
        ''' @p1, ... in their order.
        ''' </summary>
        Friend Function NewCommand(ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection, ByVal CommandText As String, ByVal ParamArray Values() As Object) As System.Data.IDbCommand
            Dim Cmd As System.Data.IDbCommand = CommandConnection.Connection.CreateCommand()
            ' Giving the command the caller's transaction keeps it in the same unit of work, so it
            ' commits or rolls back together with the caller's other steps.
            Cmd.Transaction = CommandConnection.Transaction
            Cmd.CommandText = CommandText
            For Each Value As Object In Values
                Dim P As System.Data.IDbDataParameter = Cmd.CreateParameter()
                ' The name is taken from the count before the add, so the first value becomes @p0,
                ' the second @p1, and so on, in the order of Values.
                P.ParameterName = "@p" & Cmd.Parameters.Count
                P.Value = Value
                Cmd.Parameters.Add(P)
            Next
            Return Cmd
        End Function
    End Module

    Friend Module Settings
        Friend Function GetSetting(ByVal Name As String, ByVal Optional CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data._Settings.SettingsDataTable
            Dim local As Boolean = False
            Try
                If IsNothing(CommandConnection) Then
                    local = True
                    CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Archive.StringConnection)
                End If

                Dim Table As New Data._Settings.SettingsDataTable
                ' Single quotes in Name are doubled, so it's becomes 'it''s' and the name stays a
                ' single SQL string literal.
                Table = DataPLAN_SDK.Rules.DataAccess.cmdSelect(Table, "SELECT * FROM " & Table.TableName & " WHERE " & Table.SettingsNameColumn.Caption & "='" & Replace(Name, "'", "''") & "'", CommandConnection)

                ' The commit happens only on an owned connection; with a caller's connection, the
                ' caller decides when to commit.
                If local Then CommandConnection.Transaction.Commit()
                Return Table
            Catch ex As Exception
                If local Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If local Then CommandConnection.Connection.Close()
            End Try
        End Function
        Friend Sub SetSetting(ByVal Name As String, ByVal Value As String)
            ' SetSetting always opens its own connection and passes it to GetSetting, so the read
            ' and the update share one transaction.
            Dim CommandConnection As New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Archive.StringConnection)
            Try
                Dim Table As New Data._Settings.SettingsDataTable
                Table = GetSetting(Name, CommandConnection)
                ' The setting row must already exist; with no row, Rows(0) throws, and the
                ' transaction is rolled back before the exception is rethrown.
                Table.Rows(0).Item(Table.SettingsNameColumn.Caption) = Name
                Table.Rows(0).Item(Table.SettingsValueColumn.Caption) = Value
                ' The edited table goes to cmdModify on the same connection before the single
                ' commit below.
                DataPLAN_SDK.Rules.DataAccess.cmdModify(Table, CommandConnection)
                CommandConnection.Transaction.Commit()
            Catch ex As Exception
                CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                CommandConnection.Connection.Close()
            End Try
        End Sub
    End Module

    Public Module DB
        Public ReadOnly Property Version() As Version
            Get
                ' CommandConnection starts as Nothing, so that Finally closes it only if the
                ' constructor succeeded.
                Dim CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing
                Try
                    Dim versMajor, versMinor, versBuild, versRevision As String
                    ' TableSetting supplies only the value column's caption for reading each
                    ' returned row.
                    Dim TableSetting As New Data._Settings.SettingsDataTable
                    CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Rules.Setting.Archive.StringConnection)
                    versMajor = CStr(Settings.GetSetting("VersionMajor", CommandConnection).Rows(0).Item(TableSetting.SettingsValueColumn.Caption))
                    versMinor = CStr(Settings.GetSetting("VersionMinor", CommandConnection).Rows(0).Item(TableSetting.SettingsValueColumn.Caption))
                    versBuild = CStr(Settings.GetSetting("VersionBuild", CommandConnection).Rows(0).Item(TableSetting.SettingsValueColumn.Caption))
                    versRevision = CStr(Settings.GetSetting("VersionRevision", CommandConnection).Rows(0).Item(TableSetting.SettingsValueColumn.Caption))
                    ' Values "2", "1", "0" and "5" give Version 2.1.0.5.
                    Return New Version(CInt(versMajor), CInt(versMinor), CInt(versBuild), CInt(versRevision))
                Catch ex As Exception
                    Return New Version(0, 0, 0, 0)
                Finally
                    If Not IsNothing(CommandConnection) Then CommandConnection.Connection.Close()
                End Try
            End Get
        End Property
    End Module

End Namespace
