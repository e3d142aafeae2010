' Stand-in for the host SDK's rules (the real host can't be had here): settings the start sets,
' the signed-in user and permissions, and the host services the library calls.

Namespace DataPLAN_SDK.Rules

    Public Module Archives
        Public ArchivePath As String = String.Empty
    End Module

    Public Module Report
        ' No report renderer here: a window listing each data source's rows.
        Public Sub Preview(ByVal Path As String, ByVal EntityName As String, ByVal ReportName As String, ByVal DataSources As IEnumerable,
                           ByVal Title As String, ByVal MdiParent As Form, ByVal Parameters As Object)
            Dim f As New Form With {.Text = Title, .Width = 800, .Height = 500}
            Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
            For Each ds In DataSources
                Dim page As New TabPage(CStr(ds.Name))
                page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .DataSource = ds.Value})
                tabs.TabPages.Add(page)
            Next
            f.Controls.Add(tabs)
            If MdiParent IsNot Nothing AndAlso MdiParent.IsMdiContainer Then f.MdiParent = MdiParent
            f.Show()
        End Sub
    End Module

End Namespace

Namespace DataPLAN_SDK.Rules.Setting

    Public Module SettingArchive
        Public ArchiveCurrent As String = String.Empty
    End Module

    Public Module Common
        Public CharacterCasing As CharacterCasing = CharacterCasing.Normal
    End Module

End Namespace

Namespace DataPLAN_SDK.Rules.Security

    ' Every permission is granted unless its (entity, permission) pair is in Denied.
    Public Module Common
        Public Enum PermitionType
            View
            Read
            Save
            Modify
            RestoreFromTrash
            History
        End Enum

        Public UserName As String = Environment.UserName
        Public ReadOnly Denied As New List(Of KeyValuePair(Of String, PermitionType))

        Public Function CheckPermission(ByVal EntityName As String, ByVal Permition As PermitionType) As Boolean
            Return Not Denied.Contains(New KeyValuePair(Of String, PermitionType)(EntityName, Permition))
        End Function

        Public Sub HavePermission(ByVal EntityName As String, ByVal Permition As PermitionType)
            If Not CheckPermission(EntityName, Permition) Then
                Throw New UnauthorizedAccessException("L'utente " & UserName & " non ha il permesso " & Permition.ToString() & " su " & EntityName & ".")
            End If
        End Sub
    End Module

End Namespace

Namespace DataPLAN_SDK.Rules.Common

    ' The host's feature definitions, kept in the stand-in's own file <archive>/DataPLAN_SDK.db.
    Public NotInheritable Class Feature_Entity_Default
        Private Shared Function Open() As SqliteConnection
            Dim c = DataAccess.CommandConnection.Open(IO.Path.Combine(Archives.ArchivePath, Setting.SettingArchive.ArchiveCurrent, "DataPLAN_SDK.db"))
            Using cmd = c.CreateCommand()
                cmd.CommandText = "CREATE TABLE IF NOT EXISTS Feature_Entity_Default (IdFeature INTEGER PRIMARY KEY AUTOINCREMENT, " &
                    "EntityName TEXT NOT NULL, Description TEXT NOT NULL DEFAULT '', IdType INTEGER NOT NULL DEFAULT 0)"
                cmd.ExecuteNonQuery()
            End Using
            Return c
        End Function

        ' The entity's definitions, each with an empty FeatureValue.
        Public Shared Function GetList(ByVal EntityName As String, Optional ByVal CommandConnection As DataAccess.CommandConnection = Nothing) As Data.Common.Feature_Entity_DefaultDataTable
            Dim table As New Data.Common.Feature_Entity_DefaultDataTable
            Using c = Open(), cmd = c.CreateCommand()
                cmd.CommandText = "SELECT IdFeature, EntityName, Description, IdType, '' AS FeatureValue FROM Feature_Entity_Default WHERE EntityName = @n ORDER BY IdFeature"
                cmd.Parameters.Add(New SqliteParameter("@n", EntityName))
                Return DataAccess.Fill(table, cmd)
            End Using
        End Function

        ' How the host (and the tests) define a feature; returns its IdFeature.
        Public Shared Function AddNew(ByVal EntityName As String, ByVal Description As String, ByVal IdType As Integer) As Long
            Using c = Open(), cmd = c.CreateCommand()
                cmd.CommandText = "INSERT INTO Feature_Entity_Default (EntityName, Description, IdType) VALUES (@n, @d, @t); SELECT last_insert_rowid();"
                cmd.Parameters.Add(New SqliteParameter("@n", EntityName))
                cmd.Parameters.Add(New SqliteParameter("@d", Description))
                cmd.Parameters.Add(New SqliteParameter("@t", IdType))
                Return CLng(cmd.ExecuteScalar())
            End Using
        End Function
    End Class

    Public NotInheritable Class Trash
        Public Enum ActionType
            Insert = 1
            Update = 2
            Trash = 3
            UnTrash = 4
        End Enum

        Public Shared Function GetActionTypeString(ByVal Action As ActionType) As String
            Select Case Action
                Case ActionType.Insert : Return "Inserimento"
                Case ActionType.Update : Return "Modifica"
                Case ActionType.Trash : Return "Spostato nel cestino"
                Case ActionType.UnTrash : Return "Ripristinato dal cestino"
                Case Else : Return String.Empty
            End Select
        End Function
    End Class

    Public NotInheritable Class RelationShip
        ' Asks every registered library what refers to the record and merges their rows.
        Public Shared Function Check(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal Id As Long) As Data.Common.RelationShipDataTable
            Dim table As New Data.Common.RelationShipDataTable
            For Each library In DataPLAN_SDK.Common.Libraries.Registered
                Dim rows = library.RelationShipCheck(EntityName, SubEntityType, Id)
                If rows IsNot Nothing Then table.Merge(rows)
            Next
            Return table
        End Function

        ' A plain dialog listing the rows that refer to the record, with OK and Cancel.
        Public Shared Function Show(ByVal EntityName As String, ByVal EntityDescription As String, ByVal SubEntityType As Integer,
                                    ByVal SubEntityDescription As String, ByVal Id As Long, ByVal EntityInfo As String,
                                    ByVal Image As Image, ByVal Table As Data.Common.RelationShipDataTable) As DialogResult
            Using f As New Form With {.Text = EntityDescription, .Width = 640, .Height = 400, .StartPosition = FormStartPosition.CenterScreen}
                Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .DataSource = Table}
                Dim label As New Label With {.Dock = DockStyle.Top, .Height = 40, .Image = Image, .ImageAlign = ContentAlignment.MiddleLeft,
                    .Text = "      " & EntityInfo & ": è collegato ai dati seguenti. Continuare?"}
                Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
                Dim cancel As New System.Windows.Forms.Button With {.Text = "Annulla", .DialogResult = DialogResult.Cancel}
                Dim ok As New System.Windows.Forms.Button With {.Text = "OK", .DialogResult = DialogResult.OK}
                bar.Controls.AddRange(New Control() {cancel, ok})
                f.Controls.AddRange(New Control() {grid, label, bar})
                f.AcceptButton = ok
                f.CancelButton = cancel
                Return f.ShowDialog()
            End Using
        End Function
    End Class

    Public NotInheritable Class Dependance
        ' True when every named library's assembly loads.
        Public Shared Function Check(ByVal Names As String()) As Boolean
            For Each name In Names
                Try
                    Reflection.Assembly.Load(name)
                Catch
                    Return False
                End Try
            Next
            Return True
        End Function
    End Class

    Public NotInheritable Class Common_DataPLAN_Bank
        ' The stand-in keeps no bank records: an empty list.
        Public Shared Function GetList() As Data.Common.Common_DataPLAN_BankDataTable
            Return New Data.Common.Common_DataPLAN_BankDataTable
        End Function
    End Class

    Public NotInheritable Class Entity
        Public Class SearchFilter
        End Class
        Public Enum EntityChangeAction
            Insert
            Update
            Delete
        End Enum
    End Class

    Public NotInheritable Class Contability
        Public Enum Flow
            Incoming
            Outgoing
        End Enum
        Public Class SearchFilter
        End Class
    End Class

End Namespace
