' Lets the user assign clients to one product category and remove them. The constructor loads the
' category by its id, shows its description, fills two list views and adds three fields to the
' search grid. The fill routine puts the clients already in the category in lvCategoryForClient,
' and the entities matching m_Filter that are not in the category in lvClient. The add and remove
' buttons build a CategoryForClient table from the checked items, pass it to the rules layer and
' refill both lists. A filter change copies the grid values into m_Filter and refills.
Imports ProductLibrary.Rules
Imports PeopleClientLibrary.Data.People
Imports PeopleClientLibrary.Rules.Entity
Imports PeopleClientLibrary.Rules
Imports xPlanToolkit.Windows.Form

Imports Product = ProductLibrary.Data.Product
Imports System.ComponentModel

Namespace Forms.Category
''' <summary>
''' Form di associazione entità per categoria.
''' </summary>
Public Class frmCategoryForClient
    ''' <summary>
    ''' Category id, set once in the constructor. It is used to look up the category's clients and
    ''' as IdCategory on every row added or deleted.
    ''' </summary>
    Private m_Id As Long
    ''' <summary>
    ''' Search criteria read on every fill. Only srcGrid_FilterChanged changes them, so the first
    ''' fill uses the filter's initial values.
    ''' </summary>
    Private m_Filter As New PeopleClientLibrary.Rules.Entity.SearchFilter


    Public Sub New(ByVal id As Long)
        MyBase.New()
        InitializeComponent()

        ' Imposta il titolo
        Me.Text = Setting.Common.EntityDescription & " - Associazione cliente per categoria"

        m_Id = id

        Dim categoryTable As Product.CategoryDataTable = ProductLibrary.Rules.Category.GetSingle(m_Id, Nothing)
        ' Expects the lookup to return at least one row; with an empty table, Rows(0) throws
        ' inside the constructor.
        Dim categoryRow As Product.CategoryRow = categoryTable.Rows(0)

        Me.lblDescription.Text = categoryRow.Description

        Call lvCategoryForClient_Fill()
        ' The table is created only to read column captions for the grid fields. The insertion
        ' order name, address, PIVA must match the positions 0, 1, 2 read in
        ' srcGrid_FilterChanged.
        Dim table As New EntityDataTable

        ' Inserisce gli items del filtro
        Me.srcGrid.InsertItem("Nome:", table.NameCompleteColumn.Caption, String.Empty, xPlanToolkit.Drawing.Format.Common.Value.STRING_NOT_FORMATTED, Nothing, "", True)
        Me.srcGrid.InsertItem("Indirizzo:", table.AddressCompleteColumn.Caption, String.Empty, xPlanToolkit.Drawing.Format.Common.Value.STRING_NOT_FORMATTED, Nothing, "", True)
        Me.srcGrid.InsertItem("P.Iva:", table.PIVAColumn.Caption, String.Empty, xPlanToolkit.Drawing.Format.Common.Value.STRING_NOT_FORMATTED, Nothing, "", True)

    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape disposes the form, which closes it.
            Me.Dispose()
        End If
    End Sub

    Private Sub lvCategoryForClient_Fill()
        Try
            '
            ' Elenca i clienti della categoria
            '
            Me.lvCategoryForClient.Items.Clear()
            Dim categoryForClients As Product.CategoryForClientDataTable = ProductLibrary.Rules.CategoryForClient.GetList(0, m_Id)
            For Each categoryForClient As Product.CategoryForClientRow In categoryForClients.Rows
                Dim item As New ListViewItem
                ' The Tag holds the client id, which btnRemove_Click reads back with CInt.
                item.Tag = categoryForClient.IdClient
                item.Text = categoryForClient.ClientName
                item.SubItems.Add(categoryForClient.Address)
                item.SubItems.Add(categoryForClient.PIVA)
                Me.lvCategoryForClient.Items.Add(item)
            Next

            ' Entities matching the current filter. Those already in the category are dropped
            ' below, so lvClient offers only clients that can still be added.
            Dim entityTable As EntityDataTable = PeopleClientLibrary.Rules.Entity.GetList(m_Filter, Nothing)

            '
            ' Elenca i clienti non presenti nella categoria
            '
            For Each categoryForClient As Product.CategoryForClientRow In categoryForClients.Rows
                ' The filter expression is built from the Id column's caption, e.g. "<caption>=42"
                ' for client 42.
                Dim rows() As EntityRow = entityTable.Select( _
                    entityTable.IdColumn.Caption & "=" & categoryForClient.IdClient)

                If rows.Length > 0 Then
                    ' Only the first match is removed. Delete only marks the row.
                    rows(0).Delete()
                End If
            Next
            ' Removes the rows marked as deleted, so the loop below never reads fields of a
            ' deleted row.
            entityTable.AcceptChanges()

            Me.lvClient.Items.Clear()
            For Each row As EntityRow In entityTable.Rows
                Dim item As New ListViewItem
                item.Tag = row.Id
                item.Text = row.NameComplete
                item.SubItems.Add(row.AddressComplete)
                item.SubItems.Add(row.PIVA)
                Me.lvClient.Items.Add(item)
            Next

        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim categoryForClientTable As New Product.CategoryForClientDataTable

            ' Genera un record per ogni cliente selezionato
            For Each item As ListViewItem In Me.lvClient.CheckedItems
                Dim categoryForClientRow As Product.CategoryForClientRow = categoryForClientTable.NewRow
                ' The tag holds row.Id from the fill. CInt overflows if an id exceeds the Integer
                ' range.
                categoryForClientRow.IdClient = CInt(item.Tag)
                categoryForClientRow.IdCategory = m_Id
                categoryForClientTable.Rows.Add(categoryForClientRow)
            Next

            ProductLibrary.Rules.CategoryForClient.AddNew(categoryForClientTable, Nothing)
            ' The refill moves the added clients from lvClient into lvCategoryForClient.
            Me.lvCategoryForClient_Fill()
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            Try
                Dim CategoryforClientTable As New Product.CategoryForClientDataTable()

                For Each item As ListViewItem In Me.lvCategoryForClient.CheckedItems
                    ' Each row names the client and category pair to delete.
                    Dim CategoryForClientRow As Product.CategoryForClientRow = CategoryforClientTable.NewRow
                    CategoryForClientRow.IdClient = CInt(item.Tag)
                    CategoryForClientRow.IdCategory = m_Id
                    CategoryforClientTable.Rows.Add(CategoryForClientRow)
                Next
                ProductLibrary.Rules.CategoryForClient.Delete(CategoryforClientTable, Nothing)
                ' The refill returns removed clients to lvClient if they match the current filter.
                Call Me.lvCategoryForClient_Fill()
            Catch ex As Exception
                MessageBox.Dialog.Show(ex)
            End Try
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnlvCategoryForClient_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnlvCategoryForClient.LinkClicked
        '
        ' Pulsante di selezione di tutti gli items presenti nella lista 
        ' dei clienti della categoria
        '
        For Each item As ListViewItem In Me.lvCategoryForClient.Items
            ' Only checks the items; the add and remove buttons act on checked items.
            item.Checked = True
        Next
    End Sub

    Private Sub btnlvClient_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnlvClient.LinkClicked
        '
        ' Pulsante di selezione di tutti gli items presenti nella lista 
        ' dei clienti non contenuti nella categoria
        '
        For Each item As ListViewItem In Me.lvClient.Items
            item.Checked = True
        Next
    End Sub


    Private Sub srcGrid_FilterChanged(ByVal items As System.Collections.Generic.List(Of DataPLAN_SDK.Controls.SearchGrid.Item)) Handles srcGrid.FilterChanged
        Try
            ' Imposta il filtro di ricerca
            Me.m_Filter.Name = items(0).FieldValue
            ' Values are read by position, so fewer than three grid items raises an error, which
            ' is shown in the dialog.
            Me.m_Filter.Address = items(1).FieldValue
            Me.m_Filter.PIVA = items(2).FieldValue
            ' Refills both lists, although the filter only narrows lvClient.
            Call Me.lvCategoryForClient_Fill()
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub
End Class
End Namespace
