' Stand-in for the sibling client and supplier plug-ins (the real ones can't be had here). Built
' twice: Client=True gives PeopleClientLibrary, Supplier=True gives PeopleSupplierLibrary. Their
' people live in <ArchivePath>/<ArchiveCurrent>/<EntityName>.mdb, table Entity made on first use.
Namespace Rules.Setting
    Public NotInheritable Class Common
#If Client Then
        Public Const EntityName As String = "PeopleClientLibrary"
#Else
        Public Const EntityName As String = "PeopleSupplierLibrary"
#End If
    End Class
End Namespace

Namespace Data.People
    Public Class EntityDataTable
        Inherits System.Data.DataTable

        Public ReadOnly IdColumn As New DataColumn("Id", GetType(Integer))
        Public ReadOnly NameCompleteColumn As New DataColumn("NameComplete", GetType(String))
        Public ReadOnly AddressCompleteColumn As New DataColumn("AddressComplete", GetType(String))
        Public ReadOnly PIVAColumn As New DataColumn("PIVA", GetType(String))

        Public Sub New()
            MyBase.New("Entity")
            Columns.AddRange({IdColumn, NameCompleteColumn, AddressCompleteColumn, PIVAColumn})
            PrimaryKey = {IdColumn}
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New EntityRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(EntityRow)
        End Function
    End Class

    Public Class EntityRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property Id As Integer
            Get
                Return CInt(Me("Id"))
            End Get
        End Property
        Public ReadOnly Property NameComplete As String
            Get
                Return CStr(Me("NameComplete"))
            End Get
        End Property
        Public ReadOnly Property AddressComplete As String
            Get
                Return CStr(Me("AddressComplete"))
            End Get
        End Property
        Public ReadOnly Property PIVA As String
            Get
                Return CStr(Me("PIVA"))
            End Get
        End Property
    End Class
End Namespace

Namespace Rules
    Public NotInheritable Class Entity
        Public Class SearchFilter
            Public Property Name As String = ""
            Public Property Address As String = ""
            Public Property PIVA As String = ""
        End Class

        Private Shared ReadOnly Property StringConnection As String
            Get
                Return "Data Source=" & IO.Path.Combine(IO.Path.Combine(DataPLAN_SDK.Rules.Archives.ArchivePath, DataPLAN_SDK.Rules.Setting.SettingArchive.ArchiveCurrent), Setting.Common.EntityName) & ".mdb;"
            End Get
        End Property

        ' Runs sql with the values as parameters @p0, @p1, ... and loads the rows.
        Private Shared Function Query(sql As String, cc As DataPLAN_SDK.Rules.DataAccess.CommandConnection, ParamArray values() As Object) As Data.People.EntityDataTable
            Dim local As Boolean = cc Is Nothing
            If local Then cc = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(StringConnection)
            Try
                Dim con As System.Data.Common.DbConnection = cc.Connection
                Using cmd As System.Data.Common.DbCommand = con.CreateCommand()
                    cmd.Transaction = cc.Transaction
                    cmd.CommandText = "CREATE TABLE IF NOT EXISTS Entity (Id INTEGER PRIMARY KEY AUTOINCREMENT, NameComplete TEXT NOT NULL DEFAULT '', AddressComplete TEXT NOT NULL DEFAULT '', PIVA TEXT NOT NULL DEFAULT '')"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = sql
                    For i As Integer = 0 To values.Length - 1
                        Dim p As System.Data.Common.DbParameter = cmd.CreateParameter()
                        p.ParameterName = "@p" & i
                        p.Value = values(i)
                        cmd.Parameters.Add(p)
                    Next
                    Dim table As New Data.People.EntityDataTable
                    Using reader As System.Data.Common.DbDataReader = cmd.ExecuteReader()
                        table.Load(reader)
                    End Using
                    If local Then cc.Transaction.Commit()
                    Return table
                End Using
            Catch
                If local Then cc.Transaction.Rollback()
                Throw
            Finally
                If local Then cc.Connection.Close()
            End Try
        End Function

        ' Empty filter fields match everyone; the others match as LIKE '%value%'.
        Public Shared Function GetList(filter As SearchFilter, Optional cc As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.People.EntityDataTable
            Return Query("SELECT * FROM Entity WHERE (@p0='' OR NameComplete LIKE '%'||@p0||'%') AND (@p1='' OR AddressComplete LIKE '%'||@p1||'%') AND (@p2='' OR PIVA LIKE '%'||@p2||'%')",
                         cc, If(filter.Name, ""), If(filter.Address, ""), If(filter.PIVA, ""))
        End Function

        Public Shared Function GetSingle(id As Integer, Optional cc As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.People.EntityDataTable
            Return Query("SELECT * FROM Entity WHERE Id=@p0", cc, id)
        End Function
    End Class
End Namespace

Namespace Controls
    ' A caption (Btn* properties) beside a combo of the people, shown by NameComplete.
    Public Class ComboPeople
        Inherits UserControl

        Public Event SelectedIndexChanged(e As EventArgs)
        Private WithEvents cmb As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly btn As New Label With {.Dock = DockStyle.Left, .Width = 60}

        Public Sub New()
            Controls.Add(cmb)
            Controls.Add(btn)
            Height = cmb.Height
            Try
                Dim dt As Data.People.EntityDataTable = Rules.Entity.GetList(New Rules.Entity.SearchFilter())
                cmb.DisplayMember = dt.NameCompleteColumn.ColumnName
                cmb.ValueMember = dt.IdColumn.ColumnName
                cmb.DataSource = dt
            Catch
            End Try
        End Sub

        Public Property BtnText As String
            Get
                Return btn.Text
            End Get
            Set(value As String)
                btn.Text = value
            End Set
        End Property
        Public Property BtnWidth As Integer
            Get
                Return btn.Width
            End Get
            Set(value As Integer)
                btn.Width = value
            End Set
        End Property
        Public Property BtnPadding As Padding
            Get
                Return btn.Padding
            End Get
            Set(value As Padding)
                btn.Padding = value
            End Set
        End Property
        Public Property BtnTextAlign As ContentAlignment
            Get
                Return btn.TextAlign
            End Get
            Set(value As ContentAlignment)
                btn.TextAlign = value
            End Set
        End Property

        Public Property SelectedValue As Object
            Get
                Return cmb.SelectedValue
            End Get
            Set(value As Object)
                ' -1 twice: on a bound combo Mono moves the first -1 from a later entry to entry 0.
                If value Is Nothing Then cmb.SelectedIndex = -1 : cmb.SelectedIndex = -1 Else cmb.SelectedValue = CInt(value)
            End Set
        End Property

        Public Property SelectedName As String
            Get
                Return If(cmb.SelectedIndex < 0, String.Empty, cmb.Text)
            End Get
            Set(value As String)
                cmb.SelectedIndex = cmb.FindStringExact(value)
            End Set
        End Property

        Private Sub cmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb.SelectedIndexChanged
            RaiseEvent SelectedIndexChanged(e)
        End Sub
    End Class
End Namespace
