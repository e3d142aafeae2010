' Stand-in for the host SDK's controls (the real one can't be had here): thin WinForms controls.
Namespace DataPLAN_SDK.Controls

    Public Class Button
        Inherits System.Windows.Forms.Button
    End Class

    Public Class ToolStrip
        Inherits System.Windows.Forms.ToolStrip
        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    Public Class StatusStrip
        Inherits System.Windows.Forms.StatusStrip
    End Class

    ' Shows the feature definitions and lets the user type each feature's value.
    Public Class ControlFeatureGrid
        Inherits UserControl
        Private ReadOnly m_Grid As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private m_Features As Data.Common.Feature_Entity_DefaultDataTable
        Public Property ItemChecked As Boolean

        Public Sub New()
            m_Grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = "Caratteristica", .DataPropertyName = "Description", .ReadOnly = True})
            m_Grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = "Valore", .DataPropertyName = "FeatureValue"})
            Controls.Add(m_Grid)
        End Sub

        Public Property Features As Data.Common.Feature_Entity_DefaultDataTable
            Get
                m_Grid.EndEdit()
                If m_Features IsNot Nothing AndAlso BindingContext IsNot Nothing Then BindingContext(m_Features).EndCurrentEdit()
                Return m_Features
            End Get
            Set(value As Data.Common.Feature_Entity_DefaultDataTable)
                m_Features = value
                m_Grid.DataSource = value
            End Set
        End Property
    End Class

End Namespace

Namespace DataPLAN_SDK.Controls.SearchGrid

    Public Class Item
        Public Property Description As String
        Public Property FieldName As String
        Public Property FieldValue As String
    End Class

    ' A row of labelled text boxes; any change raises FilterChanged with every item.
    Public Class SearchGrid
        Inherits UserControl
        Private ReadOnly m_Items As New List(Of Item)
        Private ReadOnly m_Panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
        Public Event FilterChanged(ByVal items As List(Of Item))

        Public Sub New()
            Controls.Add(m_Panel)
        End Sub

        Public Sub InsertItem(ByVal Description As String, ByVal FieldName As String, ByVal FieldValue As String, ByVal Format As Object,
                              ByVal Source As Object, ByVal Mask As String, ByVal Visible As Boolean)
            Dim it As New Item With {.Description = Description, .FieldName = FieldName, .FieldValue = FieldValue}
            m_Items.Add(it)
            Dim box As New TextBox With {.Text = FieldValue, .Width = 120, .Visible = Visible}
            AddHandler box.TextChanged, Sub()
                                            it.FieldValue = box.Text
                                            RaiseEvent FilterChanged(m_Items)
                                        End Sub
            m_Panel.Controls.Add(New Label With {.Text = Description, .AutoSize = True, .Visible = Visible, .Margin = New Padding(3, 6, 0, 0)})
            m_Panel.Controls.Add(box)
        End Sub
    End Class

End Namespace
