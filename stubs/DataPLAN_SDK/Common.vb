' Stand-in for the host SDK's plug-in contract (the real host can't be had here): ILibrary, the
' menu item, the registry of loaded libraries, the sub-entity numbers and the forms' base.
Namespace DataPLAN_SDK

    ' Numbers match the libraries' own sub-entity numbers.
    Public Enum EnumEntitySubType
        Entity = 0
        EntityForClient = 2
    End Enum

End Namespace

Namespace DataPLAN_SDK.Common

    Public Interface ILibrary
        Function GetEntityName() As String
        Function GetEntityDescription() As String
        Function GetMenuItemList(ByVal version As Version) As List(Of ListViewItem)
        Function MenuItemClick(ByVal value As String) As Form
        Sub UpDateFeature()
        Function EntityGetList(ByVal Filter As Rules.Common.Entity.SearchFilter, ByVal EntityName As String, ByVal SubEntityType As String) As Data.Common.EntityDataTable
        Function EntityModify(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As DialogResult
        Function EntityTrash(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As DialogResult
        Sub EntityDelete(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long)
        Sub EntityChange(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal IdDocument As Long, ByVal OwnerDocumentId As Long, ByVal Action As Rules.Common.Entity.EntityChangeAction)
        Function TrashGetList() As Data.Common.TrashDataTable
        Sub TrashUndo(ByVal Entityname As String, ByVal SubEntityType As Integer, ByVal id As Long)
        Function RelationShipCheck(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As Data.Common.RelationShipDataTable
        Function LicenseGetNumber() As String
        Function LicenseSetValue(ByVal EntityName As String, ByVal license As String) As Boolean
        Function LicenseGetCode() As String
        Function GetTabPageOptions() As TabPage
        Function HystoryGetList(ByVal HistoryUsername As String, ByVal HistoryDateFrom As Date, ByVal HistoryDateTo As Date) As Data.Security.Security_UserActionDataTable
        Function ContabilityPeopleEntityNameGetList(ByVal IdFlow As Rules.Common.Contability.Flow) As Data.Common.ContabilityPeopleEntityNameDataTable
        Function ContabilityDocumentEntityNameGetList(ByVal IdFlow As Rules.Common.Contability.Flow, ByVal PeopleEntityName As String) As Data.Common.ContabilityDocumentEntityNameDataTable
        Function ContabilityDocumentGetList(ByVal filter As Rules.Common.Contability.SearchFilter) As Data.Common.ContabilityDocumentDataTable
        Function ContabilityFirstNoteDocumentGetList(ByVal filter As Rules.Common.Contability.SearchFilter) As Data.Common.ContabilityFirstNoteDocumentDataTable
        Function ContabilityPayment(ByVal idDocument As Integer, ByVal IdFlow As Rules.Common.Contability.Flow, ByVal EntityName As String, ByVal EntityDescription As String, ByVal SubEntityType As Integer, ByVal SubEntityDescription As String, ByVal EntityInfo As String, ByVal Import As Double) As DialogResult
        Sub ContabilityTotalPayment(ByVal IdDocument As Integer, ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal Import As Double)
        Function DocumentPeopleEntityNameGetList() As Data.Common.DocumentPeopleEntityNameDataTable
        Function DeadlineGetList() As Data.Common.DeadlineDataTable
    End Interface

    ' The libraries the start has loaded; RelationShip.Check asks each of them.
    Public NotInheritable Class Libraries
        Public Shared ReadOnly Registered As New List(Of ILibrary)
    End Class

    ' A host menu entry.
    Public Class ListViewItem
        Inherits System.Windows.Forms.ListViewItem
        Public Property Value As String
        Public Property Image As Image
        Public Property LibraryMng As ILibrary
        Public Property IsLibrary As Boolean
        Public Property IsTreeNode As Boolean
        Public Property IsGroup As Boolean
        Public Property IsListViewItem As Boolean
        Public Property Version As String
        Public Property DBVersion As String
    End Class

End Namespace

Namespace DataPLAN_SDK.Forms

    Public Class frmBase
        Inherits Form

        ' A modal form that disposes itself while shown (Escape, save) would leave its owner
        ' disabled under Mono: it is closed instead, which ends ShowDialog as the host's forms expect.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Form.Dispose would release the window at once. Here a form that is both modal and
            ' visible is only closed, and base disposal is skipped on that call. Disposal happens
            ' on a later call made once the form is no longer both modal and visible.
            If disposing AndAlso Modal AndAlso Visible Then
                Close()
                Return
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
