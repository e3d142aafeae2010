' The start: a short program that does the host application's part for the plug-in, and no more.
' It opens the archive folder given as argument (creating ProductLibrary.mdb from the shipped schema
' when it is missing), creates and registers the LibraryManager, and shows its menu, its options
' page, the trash bin and the user history.
Imports ProductLibrary.Common

''' <summary>
''' Prepare turns the argument into a full path, creates that folder and splits it into the SDK's
''' archive root (its parent) and current archive name (its last segment), so the two settings
''' together point back at it. When ProductLibrary.mdb is absent, Prepare creates it as a SQLite
''' file and runs the shipped schema script in it. Main must call Prepare before building frmHost,
''' because the form's constructor already asks the library for its description, menu, options page
''' and trash list. The form keeps that one LibraryManager and sends the menu activation and every
''' button to it.
''' </summary>
Public Module Program

    Public Function Prepare(ByVal folder As String) As LibraryManager
        folder = IO.Path.GetFullPath(folder)
        IO.Directory.CreateDirectory(folder)
        ' Example: "archive" run from C:\App becomes C:\App\archive, so ArchivePath is C:\App and
        ' ArchiveCurrent is archive. CreateDirectory does nothing when the folder already exists.
        DataPLAN_SDK.Rules.Archives.ArchivePath = IO.Path.GetDirectoryName(folder)
        DataPLAN_SDK.Rules.Setting.SettingArchive.ArchiveCurrent = IO.Path.GetFileName(folder)
        Dim file As String = IO.Path.Combine(folder, "ProductLibrary.mdb")
        If Not IO.File.Exists(file) Then
            ' Opening the connection creates the empty database file with write-ahead journaling;
            ' the whole script is then given as one command text, read from the Data folder beside
            ' the executable.
            Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file & ";Journal Mode=WAL")
                cn.Open()
                Using cmd = cn.CreateCommand()
                    cmd.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "ProductLibrary.sql"))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End If
        Dim library As New LibraryManager
        ' The instance that is registered with the SDK is the same one handed to the form, so both
        ' work on one manager.
        DataPLAN_SDK.Common.Libraries.Registered.Add(library)
        Return library
    End Function

    <STAThread()> _
    Public Sub Main(ByVal args() As String)
        Application.EnableVisualStyles()
        ' Only the first argument is used; with none, the archive is the folder "archive" under
        ' the current directory.
        Dim library As LibraryManager = Prepare(If(args.Length > 0, args(0), "archive"))
        Application.Run(New frmHost(library))
    End Sub

End Module

''' <summary>
''' Builds every tab in its constructor: menu tiles, the plug-in's options page when it returns one,
''' the trash bin and the history search.
''' </summary>
Public Class frmHost
    Inherits Form

    Private m_Library As LibraryManager
    Private WithEvents lvMenu As New ListView
    Private gvTrash As New DataGridView
    Private gvHistory As New DataGridView
    Private WithEvents btnUndo As New Button
    Private WithEvents btnDelete As New Button
    Private WithEvents btnHistory As New Button
    Private txtUser As New TextBox
    Private dtFrom As New DateTimePicker
    Private dtTo As New DateTimePicker

    Public Sub New(ByVal library As LibraryManager)
        m_Library = library
        Text = "Host - " & library.GetEntityDescription()
        Size = New Size(800, 500)
        Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
        Controls.Add(tabs)

        lvMenu.Dock = DockStyle.Fill
        lvMenu.View = View.Tile
        Dim images As New ImageList With {.ImageSize = New Size(32, 32)}
        lvMenu.LargeImageList = images
        ' Each item's image is appended to the shared ImageList and the item takes the index of
        ' that last image; a group is added only once, checked with Contains.
        For Each item As DataPLAN_SDK.Common.ListViewItem In library.GetMenuItemList(New Version(1, 0))
            If Not IsNothing(item.Image) Then images.Images.Add(item.Image) : item.ImageIndex = images.Images.Count - 1
            If Not IsNothing(item.Group) AndAlso Not lvMenu.Groups.Contains(item.Group) Then lvMenu.Groups.Add(item.Group)
            lvMenu.Items.Add(item)
        Next
        AddPage(tabs, "Menu", lvMenu)

        Dim options As TabPage = library.GetTabPageOptions()
        If Not IsNothing(options) Then tabs.TabPages.Add(options)

        btnUndo.Text = "Ripristina"
        btnDelete.Text = "Elimina"
        AddPage(tabs, "Cestino", gvTrash, btnUndo, btnDelete)
        FillTrash()

        txtUser.Text = DataPLAN_SDK.Rules.Security.UserName
        dtFrom.Value = Date.Today.AddMonths(-1)
        dtFrom.Width = 220
        dtTo.Width = 220
        btnHistory.Text = "Cerca"
        AddPage(tabs, "Storico", gvHistory, txtUser, dtFrom, dtTo, btnHistory)
    End Sub

    ''' <summary>
    ''' main fills the page and the bar controls go in a 32-pixel strip at the top. The panel is
    ''' added after main, so docking gives it the top edge first and main fills the rest. Grids are
    ''' read-only, full-row and without the new-row line, so the current row is always a bound
    ''' record.
    ''' </summary>
    Private Sub AddPage(ByVal tabs As TabControl, ByVal title As String, ByVal main As Control, ByVal ParamArray bar() As Control)
        Dim page As New TabPage(title)
        main.Dock = DockStyle.Fill
        If TypeOf main Is DataGridView Then
            With DirectCast(main, DataGridView)
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .ReadOnly = True
                .AllowUserToAddRows = False
            End With
        End If
        page.Controls.Add(main)
        If bar.Length > 0 Then
            Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            panel.Controls.AddRange(bar)
            page.Controls.Add(panel)
        End If
        tabs.TabPages.Add(page)
    End Sub

    Private Sub FillTrash()
        gvTrash.DataSource = m_Library.TrashGetList()
    End Sub

    Private Function TrashSelected() As DataRowView
        ' Nothing when the grid has no current row, for example an empty trash; the buttons then
        ' do nothing.
        If gvTrash.CurrentRow Is Nothing Then Return Nothing
        Return DirectCast(gvTrash.CurrentRow.DataBoundItem, DataRowView)
    End Function

    Private Sub lvMenu_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles lvMenu.ItemActivate
        Dim item As DataPLAN_SDK.Common.ListViewItem = lvMenu.SelectedItems(0)
        ' MenuItemClick receives the item's Value and may return no form, in which case only a
        ' message is shown.
        Dim frm As Form = m_Library.MenuItemClick(item.Value)
        If IsNothing(frm) Then
            MessageBox.Show("Nessuna finestra aperta per " & item.Text & ".", Text)
        Else
            frm.Show(Me)
        End If
    End Sub

    Private Sub btnUndo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUndo.Click
        Dim row As DataRowView = TrashSelected()
        If IsNothing(row) Then Return
        ' EntityName, SubEntityType and Id together name the record; the list is refilled
        ' afterwards so the restored row leaves the grid.
        m_Library.TrashUndo(row("EntityName"), row("SubEntityType"), row("Id"))
        FillTrash()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Dim row As DataRowView = TrashSelected()
        If IsNothing(row) Then Return
        ' Same three key columns as Ripristina, but the record is deleted through EntityDelete,
        ' then the trash list is reloaded.
        m_Library.EntityDelete(row("EntityName"), row("SubEntityType"), row("Id"))
        FillTrash()
    End Sub

    Private Sub btnHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHistory.Click
        ' The user text and both dates go as they stand; by default dtTo is today and dtFrom one
        ' month earlier.
        gvHistory.DataSource = m_Library.HystoryGetList(txtUser.Text, dtFrom.Value, dtTo.Value)
    End Sub

End Class
