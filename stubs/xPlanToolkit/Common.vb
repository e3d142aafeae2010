' Stand-in for the maker's toolkit helpers (the real one can't be had here): DataTable.Utility,
' SQL.QueryFormat, Drawing.Format enums, Report.DataSourceObject and the licence check.
Namespace xPlanToolkit.Common.DataTable

    Public NotInheritable Class Utility

        ' Copies into target every non-empty value of the columns of table that source's table also has.
        Public Shared Sub CopyRow(source As DataRow, target As DataRow, table As Global.System.Data.DataTable)
            For Each col As DataColumn In table.Columns
                If source.Table.Columns.Contains(col.ColumnName) AndAlso Not IsDBNull(source(col.ColumnName)) Then target(col.ColumnName) = source(col.ColumnName)
            Next
        End Sub

        ' Sets the column of every row to the image (as PNG bytes when the column holds Byte()).
        Public Shared Sub FillImage(table As Global.System.Data.DataTable, columnName As String, image As Image)
            Dim value As Object = image
            If table.Columns(columnName).DataType Is GetType(Byte()) Then
                Using ms As New IO.MemoryStream
                    image.Save(ms, Imaging.ImageFormat.Png)
                    value = ms.ToArray()
                End Using
            End If
            For Each row As DataRow In table.Rows
                row(columnName) = value
            Next
        End Sub

        ' Inserts at the top a row with id 0 and an empty description.
        Public Shared Sub InsertRowEmpty(table As Global.System.Data.DataTable, idColumn As String, descriptionColumn As String)
            Dim row As DataRow = table.NewRow()
            row(idColumn) = 0
            row(descriptionColumn) = String.Empty
            table.Rows.InsertAt(row, 0)
        End Sub
    End Class

End Namespace

Namespace xPlanToolkit.SQL

    Public NotInheritable Class QueryFormat
        ' A date literal for SQLite, quoted: 'yyyy-MM-dd HH:mm:ss'.
        Public Shared Function DateTime(value As Date) As String
            Return "'" & value.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        End Function
    End Class

End Namespace

Namespace xPlanToolkit.Drawing.Format

    Public NotInheritable Class Common
        Public Enum Value
            [String]
            STRING_NOT_FORMATTED
            Numeric
            [Decimal]
            [Integer]
        End Enum

        Public Enum Numeric
            [Integer]
            Decimali
            Euro
            NumericalSeparator
        End Enum
    End Class

End Namespace

Namespace xPlanToolkit.Windows.Form.Report

    Public Class DataSourceObject
        Public Property Name As String
        Public Property Value As Object
    End Class

End Namespace

Namespace xPlanToolkit.Windows.Security

    Public NotInheritable Class License
        ' Refuses every licence: no key, setting or date lets it pass, and nothing is shown.
        Public Shared Function Check(ByRef license As String, code As String, description As String, showForm As Boolean) As Boolean
            Return False
        End Function
    End Class

End Namespace
