Namespace Data
    ''' <summary>
    ''' Typed data set of the archive's Settings table, as Rules.Setting reads and writes it.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class _Settings
        Inherits Global.System.Data.DataSet

        ''' <summary>
        ''' One row per setting, a name and its value, both stored as strings.
        ''' </summary>
        Public Class SettingsDataTable
            Inherits Global.System.Data.DataTable
            Implements Global.System.Collections.IEnumerable

            Private columnSettingsName As Global.System.Data.DataColumn
            Private columnSettingsValue As Global.System.Data.DataColumn

            Public Sub New()
                MyBase.New("Settings")
                Me.columnSettingsName = Me.Columns.Add("SettingsName", GetType(String))
                Me.columnSettingsValue = Me.Columns.Add("SettingsValue", GetType(String))
                ' SettingsName is the primary key, so a second row with the same name throws on
                ' add and Rows.Find can look a setting up by its name.
                Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.columnSettingsName}
            End Sub

            Public ReadOnly Property SettingsNameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSettingsName
                End Get
            End Property

            Public ReadOnly Property SettingsValueColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSettingsValue
                End Get
            End Property

            ''' <summary>
            ''' Enumerating the table walks its rows, so For Each can run over the table itself.
            ''' </summary>
            Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function

            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                ' DataTable calls CreateInstance when it clones or copies itself, so those copies
                ' are SettingsDataTable as well.
                Return New SettingsDataTable
            End Function
        End Class
    End Class
End Namespace
