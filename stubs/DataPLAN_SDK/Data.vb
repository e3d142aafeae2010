' Stand-in for the host SDK's typed data tables (the real one can't be had here): plain DataTables
' with the columns and row properties the library uses.
Namespace DataPLAN_SDK.Data

    ' Columns come from a spec "Name:Type,..."; Type is a System type name, Object for images.
    Public MustInherit Class SdkTable
        Inherits DataTable
        Protected Sub New()
            TableName = Me.GetType().Name.Replace("DataTable", "")
        End Sub
        Protected Sub New(name As String, spec As String)
            MyBase.New(name)
            For Each part In spec.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
                Dim p = part.Split(":"c)
                Columns.Add(p(0), Type.GetType("System." & p(1)))
            Next
            Bind()
        End Sub
        ' Points each public field XColumn at column X (again after Clone, which rebuilds the columns).
        Private Sub Bind()
            For Each f In Me.GetType().GetFields()
                If f.FieldType Is GetType(DataColumn) Then f.SetValue(Me, Columns(f.Name.Substring(0, f.Name.Length - 6)))
            Next
        End Sub
        Public Overrides Function Clone() As DataTable
            Dim c = CType(MyBase.Clone(), SdkTable)
            c.Bind()
            Return c
        End Function
    End Class

End Namespace

Namespace DataPLAN_SDK.Data.Common

    Public Class TrashDataTable
        Inherits SdkTable
        Public Sub New()
            MyBase.New("Trash", "Id:Int64,EntityInfo:String,DeleteDate:DateTime,EntityName:String,EntityDescription:String,SubEntityType:Int32,SubEntityDescription:String,Image:Object")
        End Sub
        Public EntityInfoColumn, DeleteDateColumn, EntityNameColumn, EntityDescriptionColumn, SubEntityTypeColumn, SubEntityDescriptionColumn, ImageColumn As DataColumn
    End Class

    Public Class RelationShipDataTable
        Inherits SdkTable
        Public Sub New()
            MyBase.New("RelationShip", "Id:Int64,EntityInfo:String,EntityName:String,EntityDescription:String,SubEntityType:Int32,SubEntityDescription:String,IsTrashed:Boolean,Image:Object")
        End Sub
        Public EntityInfoColumn, EntityNameColumn, EntityDescriptionColumn, SubEntityTypeColumn, SubEntityDescriptionColumn, IsTrashedColumn, ImageColumn As DataColumn
    End Class

    ' The host's feature definitions of an entity, each with the value a product gives it.
    Public Class Feature_Entity_DefaultDataTable
        Inherits SdkTable
        Public Sub New()
            MyBase.New("Feature_Entity_Default", "IdFeature:Int64,EntityName:String,Description:String,IdType:Int32,FeatureValue:String")
        End Sub
        Public IdFeatureColumn, FeatureValueColumn As DataColumn
        Protected Overrides Function NewRowFromBuilder(b As DataRowBuilder) As DataRow
            Return New Feature_Entity_DefaultRow(b)
        End Function
        Protected Overrides Function GetRowType() As Type
            Return GetType(Feature_Entity_DefaultRow)
        End Function
    End Class

    Public Class Feature_Entity_DefaultRow
        Inherits DataRow
        Friend Sub New(b As DataRowBuilder)
            MyBase.New(b)
        End Sub
        Public Property IdFeature As Long
            Get
                Return Me("IdFeature")
            End Get
            Set(v As Long)
                Me("IdFeature") = v
            End Set
        End Property
        Public Property IdType As Integer
            Get
                Return Me("IdType")
            End Get
            Set(v As Integer)
                Me("IdType") = v
            End Set
        End Property
        Public Property FeatureValue As String
            Get
                Return Me("FeatureValue")
            End Get
            Set(v As String)
                Me("FeatureValue") = v
            End Set
        End Property
    End Class

    ' Host lists the library only returns empty.
    Public Class EntityDataTable : Inherits SdkTable : End Class
    Public Class Common_DataPLAN_BankDataTable : Inherits SdkTable : End Class
    Public Class ContabilityPeopleEntityNameDataTable : Inherits SdkTable : End Class
    Public Class ContabilityDocumentEntityNameDataTable : Inherits SdkTable : End Class
    Public Class ContabilityDocumentDataTable : Inherits SdkTable : End Class
    Public Class ContabilityFirstNoteDocumentDataTable : Inherits SdkTable : End Class
    Public Class DocumentPeopleEntityNameDataTable : Inherits SdkTable : End Class
    Public Class DeadlineDataTable : Inherits SdkTable : End Class

End Namespace

Namespace DataPLAN_SDK.Data.Security

    Public Class Security_UserActionDataTable
        Inherits SdkTable
        Public Sub New()
            MyBase.New("Security_UserAction", "Id:Int64,Name:String,EntityName:String,EntityDescription:String,SubEntityType:Int32,SubEntityDescription:String,HistoryUser:String,HistoryDate:DateTime,HistoryIdAction:Int32,HistoryAction:String,IsTrashed:Boolean,Image:Object")
        End Sub
        Public IdColumn, NameColumn, EntityNameColumn, EntityDescriptionColumn, SubEntityTypeColumn, SubEntityDescriptionColumn, HistoryUserColumn, HistoryDateColumn, ImageColumn As DataColumn
        Protected Overrides Function NewRowFromBuilder(b As DataRowBuilder) As DataRow
            Return New Security_UserActionRow(b)
        End Function
        Protected Overrides Function GetRowType() As Type
            Return GetType(Security_UserActionRow)
        End Function
    End Class

    Public Class Security_UserActionRow
        Inherits DataRow
        Friend Sub New(b As DataRowBuilder)
            MyBase.New(b)
        End Sub
        Public Property HistoryIdAction As Integer
            Get
                Return Me("HistoryIdAction")
            End Get
            Set(v As Integer)
                Me("HistoryIdAction") = v
            End Set
        End Property
        Public Property HistoryAction As String
            Get
                Return Me("HistoryAction")
            End Get
            Set(v As String)
                Me("HistoryAction") = v
            End Set
        End Property
    End Class

End Namespace
