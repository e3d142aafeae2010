Imports ProductLibrary.Forms.Entity
Imports P = ProductLibrary.Data.Product
Imports Dialog = xPlanToolkit.Windows.Form.MessageBox.Dialog

' The price lists (frmEntity_List) and Rules.Entity.GetListForList under them. Two products:
' A100 (photo, client Rossi, category Grossisti 0.9) and B200 (client Bianchi, category Dettaglio 0.95).
<Collection("Archive")> _
Public Class frmEntityListTests
    Implements IDisposable

    Private ReadOnly fx As ArchiveFixture
    Private ReadOnly errors As New List(Of String)
    Private frm As frmEntity_List

    Public Sub New(ByVal fixture As ArchiveFixture)
        fx = fixture
        fx.Reset()
        PeopleClientLibrary.Rules.Entity.GetList(New PeopleClientLibrary.Rules.Entity.SearchFilter())
        fx.Exec("DELETE FROM Entity", "PeopleClientLibrary.mdb")
        ' Client ids 5 and 6 are the values the client filter and combo use below.
        fx.Exec("INSERT INTO Entity (Id, NameComplete) VALUES (5, 'Rossi Mario'), (6, 'Bianchi Anna')", "PeopleClientLibrary.mdb")
        Dim photo As String
        Using bmp As New Drawing.Bitmap(8, 8), ms As New IO.MemoryStream
            bmp.Save(ms, Drawing.Imaging.ImageFormat.Png)
            ' BitConverter writes bytes as "89-50-..." form, so removing the dashes gives the hex
            ' for the X'' blob literal.
            photo = BitConverter.ToString(ms.ToArray()).Replace("-", "")
        End Using
        ' A100 has a photo and a sheet. B200 has neither.
        fx.Exec("INSERT INTO Entity (Id, Code, Description, Price, PriceByQuantity, QuantityForPriceByQuantity, FilePhotoBody, FilePhotoExtension, FileSheetBody, FileSheetExtension) " & _
                "VALUES (1, 'A100', 'Vite acciaio', 10, 8, 100, X'" & photo & "', '.png', X'4869', '.txt'), (2, 'B200', 'Bullone ottone', 20, 18, 50, NULL, '', NULL, '')")
        ' The columns are product, client id, client name and price.
        fx.Exec("INSERT INTO EntityForClient VALUES (1, 5, 'Rossi Mario', 9.5), (2, 6, 'Bianchi Anna', 19)")
        fx.Exec("INSERT INTO Category (Id, Description, Discount) VALUES (1, 'Grossisti', 0.9), (2, 'Dettaglio', 0.95)")
        fx.Exec("INSERT INTO CategoryForEntity VALUES (1, 1), (2, 2)")
        ' Every message is recorded and answered OK, so the screen test can assert none was shown.
        Dialog.Answer = Function(text, title)
                            errors.Add(text)
                            Return DialogResult.OK
                        End Function
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dialog.Answer = Nothing
        If frm IsNot Nothing Then frm.Dispose()
    End Sub

    ' Code|Info|Total of each row, the price by quantity shown as "qta".
    Private Shared Function Describe(ByVal code As Object, ByVal info As Object, ByVal total As Object) As String
        ' Any info holding " se > " becomes "qta", so the expectations do not depend on that text.
        ' The total is written with a point, as in 9.5.
        Return code & "|" & If(CStr(info).Contains(" se > "), "qta", info) & "|" & CDbl(total).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function List(ByVal code As String, ByVal description As String, ByVal client As String, ByVal category As String) As String()
        Dim dt As P.EntityForListDataTable = ProductLibrary.Rules.Entity.GetListForList(code, description, client, category)
        For Each r As P.EntityForListRow In dt.Rows
            ' Every row must carry an image, even B200's rows without a photo.
            Assert.NotEmpty(r.Image)
        Next
        Return dt.Rows.Cast(Of P.EntityForListRow).Select(Function(r) Describe(r.Code, r.Info, r.Total)).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>
    ''' A100 rows: base 10, 8 by quantity, Rossi 9.5, and the category 10 × 0.9 = 9.
    ''' </summary>
    Private Shared ReadOnly A100 As String() = {"A100|Categoria: Grossisti|9", "A100|Cliente: Rossi Mario|9.5", "A100|qta|8", "A100|Vite acciaio|10"}
    ''' <summary>
    ''' B200's category row is 20 × 0.95 = 19.
    ''' </summary>
    Private Shared ReadOnly B200 As String() = {"B200|Bullone ottone|20", "B200|Categoria: Dettaglio|19", "B200|Cliente: Bianchi Anna|19", "B200|qta|18"}

    <Fact> _
    Public Sub GetListForListByDescription()
        ' Category has a Description column too: the condition must name the product's.
        Assert.Equal(B200, List("", "ottone", Nothing, Nothing))
        ' Code and description must both match.
        Assert.Equal(A100, List("A", "Vite", Nothing, Nothing))
    End Sub

    <Fact> _
    Public Sub GetListForListByClient()
        ' Client 5 drops only B200's Bianchi row. Rows that are not client rows stay for both
        ' products.
        Assert.Equal(A100.Concat(B200).Where(Function(s) s <> "B200|Cliente: Bianchi Anna|19").ToArray(), List("", "", "5", Nothing))
        ' With a text condition the client joins it with AND.
        Assert.Equal(A100.Where(Function(s) Not s.Contains("Cliente")).ToArray(), List("A1", "", "6", Nothing))
    End Sub

    <Fact> _
    Public Sub GetListForListByCategory()
        Assert.Equal(A100.Concat(B200).Where(Function(s) s <> "B200|Categoria: Dettaglio|19").ToArray(), List("", "", Nothing, "1"))
        ' Category 2 drops A100's Grossisti row. A100 has no Dettaglio row to show.
        Assert.Equal(A100.Where(Function(s) Not s.Contains("Categoria")).ToArray(), List("", "acciaio", Nothing, "2"))
    End Sub

    <Fact> _
    Public Sub ScreenFiltersFillTheGridAndShowThePhoto()
        frm = New frmEntity_List
        frm.Show()
        Application.DoEvents()
        ' The grid's rows are read by column index and described the same way as List's rows, so
        ' both can be compared against the same expectations.
        Dim grid = Function() frm.dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) Describe(r.Cells(frm.colCode.Index).Value, r.Cells(frm.colInfo.Index).Value, r.Cells(frm.colTotal.Index).Value)).OrderBy(Function(s) s).ToArray()
        Assert.Equal(A100.Concat(B200).ToArray(), grid())
        frm.txtCode.Text = "B" : frm.txtDescription.Text = "ottone"
        frm.cmbClient.SelectedValue = 6 : frm.cmbCategory.SelectedValue = 1
        frm.btnSearch.PerformClick()
        ' Client 6 and category 1 together leave B200 without its category row, since B200 belongs
        ' to category 2.
        Assert.Equal(B200.Where(Function(s) Not s.Contains("Categoria")).ToArray(), grid())
        ' B200 has no photo, so the picture stays empty.
        Assert.Null(frm.picPhoto.Image)
        ' One click clears both combos, each on its second entry.
        frm.btnClear.PerformClick()
        Assert.Equal({Nothing, Nothing}, {frm.cmbClient.SelectedValue, frm.cmbCategory.SelectedValue})
        Assert.Equal(A100.Concat(B200).ToArray(), grid())
        frm.txtCode.Text = "A100" : frm.cmbClient.SelectedValue = 5
        frm.btnSearch.PerformClick()
        Assert.Equal(A100, grid())
        Assert.NotNull(frm.picPhoto.Image)
        ' A100 has a sheet, so its button is enabled.
        Assert.True(frm.btnSheet.Enabled)
        Assert.Empty(errors)
    End Sub

End Class
