' Connects this library to the host application through the ILibrary interface: it builds the menu
' entries, maps a clicked entry's Value to the form to open, and passes entity, trash,
' relationship and history requests to the Rules layer. License data lives in a per-library key
' under HKEY_LOCAL_MACHINE whose path ends with the configured entity name. GetRegKey creates that
' key on first use, and LicenseCheck, LicenseSetValue and LicenseGetNumber read or write its
' License value. MenuItemClick and EntityModify need the license check and then the dependency
' check to pass before they open anything. The contability, document and deadline members only
' return new empty tables or an OK result, or do nothing.
Imports Microsoft.Win32
Imports DataPLAN_SDK
Imports DataPLAN_SDK.Common
Imports DataPLAN_SDK.Data
Imports DataPLAN_SDK.Data.Common
Imports DataPLAN_SDK.Rules.Common
Imports DataPLAN_SDK.Rules.Security

Namespace Common

    Public Class LibraryManager
        Implements DataPLAN_SDK.Common.ILibrary

        ''' <summary>
        ''' Product code passed to the license checker on every check and returned unchanged by
        ''' LicenseGetCode.
        ''' </summary>
        Private m_Code As String = "63108731"

        ''' <summary>
        ''' Opens the library's key writable. If the key is missing, it creates the key and seeds
        ''' License with an empty string, so later GetValue("License") calls find a value. Each call
        ''' returns a new key object.
        ''' </summary>
        Private Function GetRegKey() As RegistryKey
            Dim regKey As RegistryKey
            regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\DataPLAN\Library\" & Rules.Setting.Common.EntityName, True)
            If IsNothing(regKey) Then
                regKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\x-PLAN\DataPLAN\Library\" & Rules.Setting.Common.EntityName)
                regKey.SetValue("License", String.Empty)
            End If
            Return regKey

        End Function

#Region "Library"

        Public Function GetEntityName() As String Implements DataPLAN_SDK.Common.ILibrary.GetEntityName
            Return Rules.Setting.Common.EntityName
        End Function

        Public Function GetEntityDescription() As String Implements DataPLAN_SDK.Common.ILibrary.GetEntityDescription
            Return Rules.Setting.Common.EntityDescription
        End Function

        ''' <summary>
        ''' The first item is the library's group and tree-node header, stamped with the
        ''' host-supplied version. The three list entries are added only when the user has View
        ''' permission on this entity name, and they carry the assembly's own version instead. Their
        ''' Value strings are the keys MenuItemClick switches on.
        ''' </summary>
        Public Function GetMenuItemList(ByVal version As Version) As Generic.List(Of ListViewItem) Implements ILibrary.GetMenuItemList

            Dim m_list As New Generic.List(Of ListViewItem)
            Dim m_Group As New ListViewGroup(Rules.Setting.Common.EntityName, Rules.Setting.Common.EntityDescription)

            Dim item As ListViewItem

            item = New ListViewItem
            item.Text = Rules.Setting.Common.EntityDescription
            item.Value = Rules.Setting.Common.EntityName
            item.Image = My.Resources.misc2_32
            item.LibraryMng = Me
            item.IsLibrary = True
            item.IsTreeNode = True
            item.IsGroup = True
            item.IsListViewItem = False
            ' Group belongs to the WinForms base class, so the item is cast to reach it. Every
            ' item shares the same m_Group.
            DirectCast(item, System.Windows.Forms.ListViewItem).Group = m_Group
            item.Version = version.ToString
            item.DBVersion = Rules.Setting.DB.Version.ToString
            m_list.Add(item)


            ' Without View permission the caller gets only the header item.
            If CheckPermission(Rules.Setting.Common.EntityName, PermitionType.View) Then


                item = New ListViewItem
                item.Text = "Magazzino"
                ' Shares its Value with the header item, so both open frmEntity in MenuItemClick.
                item.Value = Rules.Setting.Common.EntityName
                item.Image = My.Resources.misc2_32
                item.LibraryMng = Me
                item.IsLibrary = False
                item.IsTreeNode = False
                item.IsGroup = False
                item.IsListViewItem = True
                DirectCast(item, System.Windows.Forms.ListViewItem).Group = m_Group
                item.Version = My.Application.Info.Version.ToString
                item.DBVersion = Rules.Setting.DB.Version.ToString
                m_list.Add(item)

                item = New ListViewItem
                item.Text = "Listini"
                item.Value = "Listino"
                item.Image = My.Resources.list_32
                item.LibraryMng = Me
                item.IsLibrary = False
                item.IsTreeNode = False
                item.IsGroup = False
                item.IsListViewItem = True
                DirectCast(item, System.Windows.Forms.ListViewItem).Group = m_Group
                item.Version = My.Application.Info.Version.ToString
                item.DBVersion = Rules.Setting.DB.Version.ToString
                m_list.Add(item)

                item = New ListViewItem
                item.Text = "Categorie"
                item.Value = "Category"
                item.Image = My.Resources.box_32
                item.LibraryMng = Me
                item.IsLibrary = False
                item.IsTreeNode = False
                item.IsGroup = False
                item.IsListViewItem = True
                DirectCast(item, System.Windows.Forms.ListViewItem).Group = m_Group
                item.Version = My.Application.Info.Version.ToString
                item.DBVersion = Rules.Setting.DB.Version.ToString
                m_list.Add(item)
            End If

            Return m_list

        End Function

        ''' <summary>
        ''' The license check comes first and may show its form. A failed dependency check, or a
        ''' value that matches no menu entry, returns Nothing instead of a form.
        ''' </summary>
        Public Function MenuItemClick(ByVal value As String) As System.Windows.Forms.Form Implements ILibrary.MenuItemClick

            If LicenseCheck(True) Then
                ' Runs only after a successful license check, so an unlicensed library never
                ' reaches the dependency check.
                If Not DataPLAN_SDK.Rules.Common.Dependance.Check(Rules.Setting.Common.EntityDependance) Then Return Nothing

                Select Case value

                    Case Rules.Setting.Common.EntityName
                        Return New Forms.Entity.frmEntity

                    Case "Listino"
                        Return New Forms.Entity.frmEntity_List

                    Case "Category"
                        Return New Forms.Category.frmCategory

                    Case Else
                        Return Nothing

                End Select
            Else
                Return Nothing
            End If

        End Function

        Public Sub UpDateFeature() Implements ILibrary.UpDateFeature
            ' Delegates to the Rules layer, passing Nothing as its only argument.
            Rules.Feature.UpDateFeature(Nothing)
        End Sub

#End Region

#Region "Entity"

        ''' <summary>
        ''' Ignores the filter and names and always returns an empty table.
        ''' </summary>
        Public Function EntityGetList(ByVal Filter As DataPLAN_SDK.Rules.Common.Entity.SearchFilter, ByVal EntityName As String, ByVal SubEntityType As String) As DataPLAN_SDK.Data.Common.EntityDataTable Implements ILibrary.EntityGetList
            Return New EntityDataTable
        End Function

        ''' <summary>
        ''' Only the Entity sub type opens the editor through ShowEntity. Any other sub type leaves
        ''' the Select without a Return, so the function yields the default DialogResult (None), the
        ''' same as a foreign entity name or a failed check.
        ''' </summary>
        Public Function EntityModify(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As System.Windows.Forms.DialogResult Implements DataPLAN_SDK.Common.ILibrary.EntityModify
            If EntityName = GetEntityName() Then
                If LicenseCheck(True) Then
                    If DataPLAN_SDK.Rules.Common.Dependance.Check(Rules.Setting.Common.EntityDependance) Then
                        Select Case SubEntityType
                            Case DataPLAN_SDK.EnumEntitySubType.Entity
                                Return Rules.Entity.ShowEntity(id)
                        End Select
                    Else
                        Return DialogResult.None
                    End If
                Else
                    Return DialogResult.None
                End If
            Else
                'Entità non gestita dalla libreria
                Return DialogResult.None
            End If
        End Function

        ''' <summary>
        ''' Unlike EntityModify, this skips the license and dependency checks. Other sub types or
        ''' entity names fall through with no Return, giving the default DialogResult.
        ''' </summary>
        Public Function EntityTrash(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As System.Windows.Forms.DialogResult Implements DataPLAN_SDK.Common.ILibrary.EntityTrash
            If EntityName = Rules.Setting.Common.EntityName Then
                Select Case SubEntityType
                    Case DataPLAN_SDK.EnumEntitySubType.Entity
                        Return Rules.Entity.Trash(id, Nothing)
                    Case Else

                End Select
            Else
                'Entità non gestita dalla libreria
            End If
        End Function

        ''' <summary>
        ''' Handles two sub types, Entity and EntityForClient, each through a different Rules call.
        ''' Other sub types and foreign entity names are silently ignored.
        ''' </summary>
        Public Sub EntityDelete(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) Implements ILibrary.EntityDelete
            If EntityName = Rules.Setting.Common.EntityName Then
                Select Case SubEntityType
                    Case DataPLAN_SDK.EnumEntitySubType.Entity
                        Rules.Entity.Delete(id, Nothing)
                    Case DataPLAN_SDK.EnumEntitySubType.EntityForClient
                        Rules.EntityForClient.DeleteFromClient(id, Nothing)
                End Select
            End If
        End Sub

        ''' <summary>
        ''' Receives change notifications but takes no action.
        ''' </summary>
        Public Sub EntityChange(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal IdDocument As Long, ByVal OwnerDocumentId As Long, ByVal Action As DataPLAN_SDK.Rules.Common.Entity.EntityChangeAction) Implements ILibrary.EntityChange
        End Sub

#End Region

#Region "Trash"

        ''' <summary>
        ''' Any exception raised by Rules.Trash.GetList is swallowed, and the empty table created
        ''' above is returned instead.
        ''' </summary>
        Public Function TrashGetList() As DataPLAN_SDK.Data.Common.TrashDataTable Implements ILibrary.TrashGetList
            Dim Trash As New DataPLAN_SDK.Data.Common.TrashDataTable
            Try
                Trash = Rules.Trash.GetList(Nothing)
            Catch ex As Exception
            End Try
            Return Trash
        End Function

        ''' <summary>
        ''' Restores by id whenever the entity name matches, whatever the sub type.
        ''' </summary>
        Public Sub TrashUndo(ByVal Entityname As String, ByVal SubEntityType As Integer, ByVal id As Long) Implements ILibrary.TrashUndo
            If Entityname = Rules.Setting.Common.EntityName Then Rules.Entity.UnTrash(id, Nothing)
        End Sub

#End Region

#Region "Relation Ship"

        ''' <summary>
        ''' Switches on the entity name of the other library asking, supplier or client, and returns
        ''' what this library's Rules report for that id. Any other name gets the empty table.
        ''' </summary>
        Public Function RelationShipCheck(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As DataPLAN_SDK.Data.Common.RelationShipDataTable Implements ILibrary.RelationShipCheck
            Dim table As New DataPLAN_SDK.Data.Common.RelationShipDataTable
            Select Case EntityName

                Case PeopleSupplierLibrary.Rules.Setting.Common.EntityName
                    table = Rules.RelationShip.CheckSupplierLibrary(id, Nothing)

                Case PeopleClientLibrary.Rules.Setting.Common.EntityName
                    table = Rules.RelationShip.CheckClientLibrary(id, Nothing)

            End Select
            Return table
        End Function

#End Region

#Region "Licence"

        ''' <summary>
        ''' Reads straight from the registry key with no validation. Right after GetRegKey creates
        ''' the key this is the seeded empty string.
        ''' </summary>
        Public Function LicenseGetNumber() As String Implements ILibrary.LicenseGetNumber
            Return GetRegKey().GetValue("License")
        End Function

        ''' <summary>
        ''' Validates the stored license against m_Code, using the entity description as the display
        ''' name and forwarding ShowForm. After a success the license variable is written back to
        ''' the registry. A failure leaves the key untouched.
        ''' </summary>
        Public Function LicenseCheck(ByVal ShowForm As Boolean) As Boolean
            Dim tkey As Microsoft.Win32.RegistryKey
            tkey = GetRegKey()
            Dim license As String = tkey.GetValue("License")
            If xPlanToolkit.Windows.Security.License.Check(license, m_Code, Rules.Setting.Common.EntityDescription, ShowForm) Then
                tkey.SetValue("License", license)
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Validates silently, with an empty description and no form, and stores the license only
        ''' when the check passes. A foreign entity name returns False without opening the key, and
        ''' any exception also becomes False.
        ''' </summary>
        Public Function LicenseSetValue(ByVal EntityName As String, ByVal license As String) As Boolean Implements ILibrary.LicenseSetValue
            Try
                Select Case EntityName
                    Case Rules.Setting.Common.EntityName
                        Dim tkey As Microsoft.Win32.RegistryKey = GetRegKey()
                        If xPlanToolkit.Windows.Security.License.Check(license, m_Code, "", False) Then
                            tkey.SetValue("License", license)
                            Return True
                        Else
                            Return False
                        End If
                    Case Else
                        Return False
                End Select
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function LicenseGetCode() As String Implements ILibrary.LicenseGetCode
            Return m_Code
        End Function

#End Region

#Region "Options"

        Public Function GetTabPageOptions() As System.Windows.Forms.TabPage Implements DataPLAN_SDK.Common.ILibrary.GetTabPageOptions
            ' Permission is checked against the entity name from ProductLibrary's settings, not
            ' this library's. Without View permission the method returns Nothing.
            If CheckPermission(ProductLibrary.Rules.Setting.Common.EntityName, PermitionType.View) Then
                Return New Controls.TabPageOptions
            Else
                Return Nothing
            End If
        End Function

#End Region

        ''' <summary>
        ''' Like TrashGetList, a failing query is swallowed and the empty table is returned.
        ''' </summary>
        Public Function HystoryGetList(ByVal HistoryUsername As String, ByVal HistoryDateFrom As Date, ByVal HistoryDateTo As Date) As DataPLAN_SDK.Data.Security.Security_UserActionDataTable Implements DataPLAN_SDK.Common.ILibrary.HystoryGetList
            Dim Table As New DataPLAN_SDK.Data.Security.Security_UserActionDataTable
            Try
                Table = Rules.Entity.GetHistoryList(HistoryUsername, HistoryDateFrom, HistoryDateTo)
            Catch ex As Exception
            End Try
            Return Table
        End Function

#Region "Contability"

        ''' <summary>
        ''' Returns an empty table whatever the flow.
        ''' </summary>
        Public Function ContabilityPeopleEntityNameGetList(ByVal IdFlow As DataPLAN_SDK.Rules.Common.Contability.Flow) As ContabilityPeopleEntityNameDataTable Implements ILibrary.ContabilityPeopleEntityNameGetList
            Return New DataPLAN_SDK.Data.Common.ContabilityPeopleEntityNameDataTable
        End Function

        Public Function ContabilityDocumentEntityNameGetList(ByVal IdFlow As DataPLAN_SDK.Rules.Common.Contability.Flow, ByVal PeopleEntityName As String) As ContabilityDocumentEntityNameDataTable Implements ILibrary.ContabilityDocumentEntityNameGetList
            Return New DataPLAN_SDK.Data.Common.ContabilityDocumentEntityNameDataTable
        End Function

        Public Function ContabilityDocumentGetList(ByVal filter As DataPLAN_SDK.Rules.Common.Contability.SearchFilter) As ContabilityDocumentDataTable Implements ILibrary.ContabilityDocumentGetList
            Return New DataPLAN_SDK.Data.Common.ContabilityDocumentDataTable
        End Function

        Public Function ContabilityFirstNoteDocumentGetList(ByVal filter As DataPLAN_SDK.Rules.Common.Contability.SearchFilter) As ContabilityFirstNoteDocumentDataTable Implements ILibrary.ContabilityFirstNoteDocumentGetList
            Return New DataPLAN_SDK.Data.Common.ContabilityFirstNoteDocumentDataTable
        End Function

        ''' <summary>
        ''' Reports OK without recording anything, whatever the document or amount.
        ''' </summary>
        Public Function ContabilityPayment(ByVal idDocument As Integer, ByVal IdFlow As DataPLAN_SDK.Rules.Common.Contability.Flow, ByVal EntityName As String, ByVal EntityDescription As String, ByVal SubEntityType As Integer, ByVal SubEntityDescription As String, ByVal EntityInfo As String, ByVal Import As Double) As System.Windows.Forms.DialogResult Implements ILibrary.ContabilityPayment
            Return DialogResult.OK
        End Function

        ''' <summary>
        ''' Takes no action for any document or amount.
        ''' </summary>
        Public Sub ContabilityTotalPayment(ByVal IdDocument As Integer, ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal Import As Double) Implements ILibrary.ContabilityTotalPayment
        End Sub

#End Region

#Region "Document"

        ''' <summary>
        ''' Returns an empty table on every call.
        ''' </summary>
        Public Function DocumentPeopleEntityNameGetList() As DocumentPeopleEntityNameDataTable Implements ILibrary.DocumentPeopleEntityNameGetList
            Return New DocumentPeopleEntityNameDataTable
        End Function

#End Region

        ''' <summary>
        ''' Returns an empty table, so this library contributes no deadlines.
        ''' </summary>
        Public Function DeadlineGetList() As DeadlineDataTable Implements DataPLAN_SDK.Common.ILibrary.DeadlineGetList
            Return New DeadlineDataTable
        End Function

    End Class

End Namespace
