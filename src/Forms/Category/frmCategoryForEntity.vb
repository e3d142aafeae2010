' Lets the user link entities to one category, using two list views: entities already linked, and
' entities still available. The constructor loads the category's description, fills both lists and
' registers two search fields. The available list holds the entities that match the current search
' filter, minus those already linked. Add and Remove build a table of category/entity pairs from
' the checked items, pass it to the rules layer, then refill both lists. `m_Filter` is shared
' between the search handler and the refill.
Imports DataPLAN_SDK
Imports xPlanToolkit
Imports xPlanToolkit.Windows
Imports ProductLibrary.Rules.Entity
Imports ProductLibrary.Rules
Imports ProductLibrary.Data.Product
Imports ProductLibrary.Forms.Entity

Namespace Forms.Category
Public Class frmCategoryForEntity
    Inherits DataPLAN_SDK.Forms.frmBase


#Region "Declarations"
    ''' <summary>
    ''' Category id from the constructor; it is passed on as an Integer when listing links and as a
    ''' String when building link rows.
    ''' </summary>
    Private m_Id As Long
    ''' <summary>
    ''' The search handler updates this filter and the refill reads it to limit the available
    ''' entities.
    ''' </summary>
    Private m_Filter As New ProductLibrary.Rules.Entity.SearchFilter
#End Region

#Region "Constructors"

    Public Sub New(ByVal id As Long)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.Text = ProductLibrary.Rules.Setting.Common.EntityDescription & " - Associazione prodotto per categoria"
        m_Id = id

        ' The category must exist: if the lookup returns no rows, Rows(0) throws and the form is
        ' not built.
        Dim row As CategoryRow = DirectCast(Rules.Category.GetSingle(m_Id, Nothing).Rows(0), CategoryRow)
        lblDescription.Text = row.Description

        lvCategoryForEntity_Fill()

        Dim dt As New EntityDataTable

        ' Insertion order matters: srcGrid_FilterChanged reads items(0) as the code and items(1)
        ' as the description.
        srcGrid.InsertItem("Codice:", dt.CodeColumn.Caption, String.Empty, xPlanToolkit.Drawing.Format.Common.Value.String, Nothing, "", True)
        srcGrid.InsertItem("Descrizione:", dt.DescriptionColumn.Caption, String.Empty, xPlanToolkit.Drawing.Format.Common.Value.String, Nothing, "", True)

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Carica gli aspetti (associati) in listview
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub lvCategoryForEntity_Fill()
        Try
            lvCategoryForEntity.Items.Clear()
            ' Each linked item's Tag holds IdEntity, so Remove can rebuild the pair key from the
            ' checked items alone.
            Dim dtCategoryForEntity As CategoryForEntityDataTable = Rules.CategoryForEntity.GetList(0, CInt(m_Id))

            For Each dr As CategoryForEntityRow In dtCategoryForEntity.Rows
                Dim lvi As New ListViewItem
                lvi.Tag = dr.IdEntity
                lvi.Text = dr.Code
                lvi.SubItems.Add(dr.Description)
                lvCategoryForEntity.Items.Add(lvi)
            Next

            ' Set difference: if the filter returns entities 1, 2 and 3 and entity 2 is linked,
            ' only 1 and 3 appear in the available list.
            Dim dt As EntityDataTable = ProductLibrary.Rules.Entity.GetList(m_Filter, Nothing)
            For Each itDr As CategoryForEntityRow In dtCategoryForEntity.Rows
                Dim dr() As EntityRow = dt.Select(dt.IdColumn.Caption & "=" & itDr.IdEntity)
                ' Delete only marks the row, so the table keeps the same shape while the loop
                ' runs.
                If dr.Length > 0 Then dr(0).Delete()
            Next
            ' AcceptChanges drops the marked rows; reading fields of a row still marked as deleted
            ' would throw in the loop below.
            dt.AcceptChanges()

            lvEntity.Items.Clear()
            For Each dr As EntityRow In dt.Rows
                Dim lvi As New ListViewItem
                lvi.Tag = dr.Id
                lvi.Text = dr.Code
                lvi.SubItems.Add(dr.Description)
                lvEntity.Items.Add(lvi)
            Next

        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Include un'aspetto (associato) nella classificazione 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' Builds a detached table with one row per checked available entity; if nothing is
            ' checked, an empty table is passed to AddNew.
            Dim dta As New ProductLibrary.Data.Product.CategoryForEntityDataTable
            For Each li As ListViewItem In lvEntity.CheckedItems
                Dim dra As ProductLibrary.Data.Product.CategoryForEntityRow = DirectCast(dta.NewRow(), ProductLibrary.Data.Product.CategoryForEntityRow)
                dra.IdEntity = CType(li.Tag, Long)
                dra.IdCategory = CStr(m_Id)
                dta.Rows.Add(dra)
            Next
            Rules.CategoryForEntity.AddNew(dta, Nothing)
            ' Refilling recreates every item, so the added entities move to the linked list and
            ' all check marks are cleared.
            lvCategoryForEntity_Fill()
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Esclude un'aspetto (associato) dalla classificazione 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            Try
                ' Same pair key as in Add, but taken from the checked linked items.
                Dim dta As New ProductLibrary.Data.Product.CategoryForEntityDataTable
                For Each li As ListViewItem In lvCategoryForEntity.CheckedItems
                    Dim dra As ProductLibrary.Data.Product.CategoryForEntityRow = DirectCast(dta.NewRow(), ProductLibrary.Data.Product.CategoryForEntityRow)
                    dra.IdEntity = CType(li.Tag, Long)
                    dra.IdCategory = CStr(m_Id)
                    dta.Rows.Add(dra)
                Next
                Rules.CategoryForEntity.Delete(dta, Nothing)
                lvCategoryForEntity_Fill()
            Catch ex As Exception
                xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
            End Try
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Seleziona tutto (gli aspetti associati) 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnlvCategoryForEntity_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnlvCategoryForEntity.LinkClicked
        For Each li As ListViewItem In lvCategoryForEntity.Items
            ' Checks every linked item so that Remove acts on all of them.
            li.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Seleziona tutto (gli aspetti disponibili) 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnlvEntity_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnlvEntity.LinkClicked
        For Each li As ListViewItem In lvEntity.Items
            li.Checked = True
        Next
    End Sub

    Private Sub srcGrid_FilterChanged(ByVal items As System.Collections.Generic.List(Of DataPLAN_SDK.Controls.SearchGrid.Item)) Handles srcGrid.FilterChanged
        Try
            ' Only the available list depends on these values; the refill rebuilds the linked list
            ' too.
            m_Filter.Code = items(0).FieldValue
            m_Filter.Description = items(1).FieldValue
            lvCategoryForEntity_Fill()
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

#End Region

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape disposes the form, which closes it without any confirmation.
            Me.Dispose()
        End If
    End Sub

End Class
End Namespace
