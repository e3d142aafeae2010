' Stand-in for the host SDK's data access (the real one drives Jet, which can't be had here): the
' same calls, run on the archive file as a SQLite database through Mono.Data.Sqlite.

Namespace DataPLAN_SDK.Rules

    Public Module DataAccess

        ' Opens the file named by Data Source= of a Jet string and begins a deferred transaction.
        Public Class CommandConnection
            ' Typed as the base classes so callers need no reference to Mono.Data.Sqlite.
            Public ReadOnly Property Connection As System.Data.Common.DbConnection
            Public ReadOnly Property Transaction As System.Data.Common.DbTransaction

            Public Sub New(ByVal StringConnection As String)
                Dim file As String = Nothing
                For Each part In StringConnection.Split(";"c)
                    Dim kv = part.Split(New Char() {"="c}, 2)
                    If kv.Length = 2 AndAlso kv(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then file = kv(1).Trim()
                Next
                _Connection = Open(file)
                _Transaction = Connection.BeginTransaction(IsolationLevel.ReadCommitted) ' deferred, like BeginTransaction(True)
            End Sub

            Friend Shared Function Open(ByVal file As String) As SqliteConnection
                ' Open sets the journal mode itself (Delete unless told, which would need the file to
                ' itself), so WAL is asked for here. A busy statement is retried for up to Default Timeout.
                Dim c As New SqliteConnection("Data Source=" & file & ";Version=3;Journal Mode=WAL;Default Timeout=15")
                c.Open()
                Return c
            End Function
        End Class

        ' Jet joins strings with &, SQLite with ||; quoted text is left alone.
        Friend Function Translate(ByVal SQL As String) As String
            Dim sb As New System.Text.StringBuilder, quoted As Boolean
            For Each ch In SQL
                If ch = "'"c Then quoted = Not quoted
                If ch = "&"c AndAlso Not quoted Then sb.Append("||") Else sb.Append(ch)
            Next
            Return sb.ToString()
        End Function

        Friend Function NewCommand(ByVal cc As CommandConnection, ByVal SQL As String) As SqliteCommand
            Dim cmd = CType(cc.Connection, SqliteConnection).CreateCommand()
            cmd.Transaction = CType(cc.Transaction, SqliteTransaction)
            cmd.CommandText = SQL
            Return cmd
        End Function

        Private Sub AddParameter(ByVal cmd As SqliteCommand, ByVal value As Object)
            If TypeOf value Is Date Then value = CDate(value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            cmd.Parameters.Add(New SqliteParameter("@p" & cmd.Parameters.Count, value))
        End Sub

        ' Turns a database value into one the column's type accepts (SQLite gives booleans as numbers).
        Private Function ToColumn(ByVal v As Object, ByVal t As Type) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            If t Is GetType(Object) OrElse t.IsInstanceOfType(v) Then Return v
            If t Is GetType(Boolean) Then Return If(IsNumeric(v), CDbl(v) <> 0, CBool(v))
            If t Is GetType(Byte()) Then Return If(TypeOf v Is String, System.Text.Encoding.UTF8.GetBytes(CStr(v)), v)
            If t Is GetType(Date) AndAlso TypeOf v Is String Then Return Date.Parse(CStr(v), CultureInfo.InvariantCulture)
            Return Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
        End Function

        ' Fills the table it is given (typed or plain; missing columns are added) and returns it.
        Public Function cmdSelect(Of T As DataTable)(ByVal Table As T, ByVal SQL As String, ByVal CommandConnection As CommandConnection) As T
            Using cmd = NewCommand(CommandConnection, Translate(SQL))
                Return Fill(Table, cmd)
            End Using
        End Function

        Friend Function Fill(Of T As DataTable)(ByVal Table As T, ByVal cmd As SqliteCommand) As T
            Using r = cmd.ExecuteReader()
                Dim map(r.FieldCount - 1) As DataColumn
                For i = 0 To r.FieldCount - 1
                    map(i) = Table.Columns(r.GetName(i))
                    If map(i) Is Nothing Then
                        Dim ft As Type = GetType(Object)
                        Try
                            ft = r.GetFieldType(i)
                        Catch
                        End Try
                        map(i) = Table.Columns.Add(r.GetName(i), ft)
                    End If
                Next
                While r.Read()
                    Dim values(Table.Columns.Count - 1) As Object
                    For i = 0 To r.FieldCount - 1
                        If map(i).Expression <> "" Then Continue For
                        Dim v As Object
                        Try
                            v = r.GetValue(i)
                        Catch
                            v = r.GetString(i)
                        End Try
                        values(map(i).Ordinal) = ToColumn(v, map(i).DataType)
                    Next
                    Table.LoadDataRow(values, True)
                End While
            End Using
            Return Table
        End Function

        ' Column name -> whether it is the table's INTEGER key (the rowid, AUTOINCREMENT); fills pks.
        Private Function DbColumns(ByVal TableName As String, ByVal cc As CommandConnection, ByVal pks As List(Of String)) As Dictionary(Of String, Boolean)
            Dim cols As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
            Using cmd = NewCommand(cc, "PRAGMA table_info(" & TableName & ")"), r = cmd.ExecuteReader()
                While r.Read()
                    cols(CStr(r("name"))) = CStr(r("type")).Equals("INTEGER", StringComparison.OrdinalIgnoreCase)
                    If CLng(r("pk")) > 0 Then pks.Add(CStr(r("name")))
                End While
            End Using
            For Each k In cols.Keys.ToList()
                cols(k) = cols(k) AndAlso pks.Count = 1 AndAlso pks(0) = k
            Next
            Return cols
        End Function

        ' Inserts the table's added rows (database columns only, no AutoIncrement column, no nulls so
        ' defaults apply) and returns the identity of the last row inserted.
        Public Function cmdInsert(ByVal Table As DataTable, ByVal CommandConnection As CommandConnection, ByVal ReturnIdentity As Boolean) As Long
            Dim cols = DbColumns(Table.TableName, CommandConnection, New List(Of String))
            Dim id As Long
            For Each row As DataRow In Table.Select("", "", DataViewRowState.Added)
                Dim names As New List(Of String)
                Using cmd = NewCommand(CommandConnection, "")
                    For Each c As DataColumn In Table.Columns
                        If Not cols.ContainsKey(c.ColumnName) OrElse cols(c.ColumnName) OrElse c.AutoIncrement OrElse IsDBNull(row(c)) Then Continue For
                        names.Add("[" & c.ColumnName & "]")
                        AddParameter(cmd, row(c))
                    Next
                    cmd.CommandText = "INSERT INTO [" & Table.TableName & "] " & If(names.Count = 0, "DEFAULT VALUES",
                        "(" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", cmd.Parameters.Cast(Of SqliteParameter).Select(Function(p) p.ParameterName)) & ")")
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "SELECT last_insert_rowid()"
                    cmd.Parameters.Clear()
                    id = CLng(cmd.ExecuteScalar())
                End Using
                row.AcceptChanges()
            Next
            Return id
        End Function

        ' Updates the table's changed rows by its PrimaryKey (else the database key, else Id).
        Public Sub cmdModify(ByVal Table As DataTable, ByVal CommandConnection As CommandConnection)
            Dim keys As New List(Of String)
            Dim cols = DbColumns(Table.TableName, CommandConnection, keys)
            If Table.PrimaryKey.Length > 0 Then keys = Table.PrimaryKey.Select(Function(c) c.ColumnName).ToList()
            If keys.Count = 0 Then keys.Add("Id")
            For Each row As DataRow In Table.Select("", "", DataViewRowState.ModifiedCurrent)
                Using cmd = NewCommand(CommandConnection, "")
                    Dim sets As New List(Of String), where As New List(Of String)
                    For Each c As DataColumn In Table.Columns
                        If Not cols.ContainsKey(c.ColumnName) OrElse keys.Contains(c.ColumnName, StringComparer.OrdinalIgnoreCase) Then Continue For
                        sets.Add("[" & c.ColumnName & "] = @p" & cmd.Parameters.Count)
                        AddParameter(cmd, row(c))
                    Next
                    For Each k In keys
                        where.Add("[" & k & "] = @p" & cmd.Parameters.Count)
                        AddParameter(cmd, row(k, DataRowVersion.Original))
                    Next
                    If sets.Count = 0 Then Continue For
                    cmd.CommandText = "UPDATE [" & Table.TableName & "] SET " & String.Join(", ", sets) & " WHERE " & String.Join(" AND ", where)
                    cmd.ExecuteNonQuery()
                End Using
                row.AcceptChanges()
            Next
        End Sub

        Public Sub cmdDelete(ByVal TableName As String, ByVal Condition As String, ByVal CommandConnection As CommandConnection)
            Using cmd = NewCommand(CommandConnection, "DELETE FROM " & TableName & " " & Translate(Condition))
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Module

End Namespace
