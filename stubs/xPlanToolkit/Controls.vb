' Stand-in for the maker's toolkit controls (the real one can't be had here): TextBox, MultiBox,
' ComboBox, ListViewItem and ControlUtility.ComboBox, with the members the project's files use.
Namespace xPlanToolkit.Windows.Form

    Public Class TextBox
        Inherits Global.System.Windows.Forms.TextBox

        Public Property BackColor_OnEnter As Color = Color.FromArgb(247, 249, 159)
        Public Property BackColor_OnLeave As Color = SystemColors.Window
        Public Property ForeColorOnEmpty As Color = Color.Gainsboro
        Public Property TextOnEmpty As String = ""

        Protected Overrides Sub OnEnter(e As EventArgs)
            BackColor = BackColor_OnEnter
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            BackColor = BackColor_OnLeave
            MyBase.OnLeave(e)
        End Sub
    End Class

    ' A text box for values: numeric formats are written with NumDigitAfterDecimal decimals and
    ' read back as ValueOnError when the text is not a number.
    Public Class MultiBox
        Inherits TextBox

        Public Event ValueChanged(value As String)

        Public Property Caption As String = ""
        Public Property ControlBackColor As Color = SystemColors.Window
        Public Property ControlForeColor As Color = SystemColors.ControlText
        Public Property DateFormat As DateTimePickerFormat = DateTimePickerFormat.Short
        Public Property DropDownStyle As ComboBoxStyle = ComboBoxStyle.DropDown
        Public Property Format As Drawing.Format.Common.Value = Drawing.Format.Common.Value.String
        Public Property NumericFormat As Drawing.Format.Common.Numeric = Drawing.Format.Common.Numeric.Integer
        Public Property NumDigitAfterDecimal As Short = 2
        Public Property ListValueEmpty As String = ""
        Public Property ValueOnError As String = "0"

        Public Property MaxLenght As Integer
            Get
                Return MaxLength
            End Get
            Set(value As Integer)
                MaxLength = value
            End Set
        End Property

        Private ReadOnly Property IsNumber As Boolean
            Get
                Return Format = Drawing.Format.Common.Value.Decimal OrElse Format = Drawing.Format.Common.Value.Integer OrElse Format = Drawing.Format.Common.Value.Numeric
            End Get
        End Property

        Public Property Value As String
            Get
                If IsNumber AndAlso Not IsNumeric(Text) Then Return ValueOnError
                Return Text
            End Get
            Set(v As String)
                If IsNumber AndAlso IsNumeric(v) Then
                    Dim digits As Integer = If(Format = Drawing.Format.Common.Value.Integer, 0, NumDigitAfterDecimal)
                    Text = CDbl(v).ToString("F" & digits)
                Else
                    Text = v
                End If
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Value)
        End Sub
    End Class

    Public Class ComboBox
        Inherits Global.System.Windows.Forms.ComboBox

        Public Property BackColor_OnEnter As Color = Color.FromArgb(247, 249, 159)
        Public Property BackColor_OnLeave As Color = SystemColors.Window

        Protected Overrides Sub OnEnter(e As EventArgs)
            BackColor = BackColor_OnEnter
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            BackColor = BackColor_OnLeave
            MyBase.OnLeave(e)
        End Sub
    End Class

    Public Class ListViewItem
        Inherits Global.System.Windows.Forms.ListViewItem

        Public Property Id As Integer
        Public Property Value As Object
    End Class

End Namespace

Namespace xPlanToolkit.Windows.ControlUtility

    ' Selects the first entry whose text (or value, through ValueMember) has the given string
    ' form; none is selected when no entry matches.
    Public NotInheritable Class ComboBox

        Public Shared Sub FindByText(combo As Global.System.Windows.Forms.ComboBox, text As Object)
            Find(combo, CStr(text), False)
        End Sub

        Public Shared Sub FindByValue(combo As Global.System.Windows.Forms.ComboBox, value As Object)
            Find(combo, CStr(value), True)
        End Sub

        Private Shared Sub Find(combo As Global.System.Windows.Forms.ComboBox, s As String, byValue As Boolean)
            For i As Integer = 0 To combo.Items.Count - 1
                Dim item As Object = combo.Items(i)
                Dim found As Object
                If Not byValue Then
                    found = combo.GetItemText(item)
                ElseIf combo.ValueMember = "" Then
                    found = item
                Else
                    found = ComponentModel.TypeDescriptor.GetProperties(item).Find(combo.ValueMember, True).GetValue(item)
                End If
                If CStr(found) = s Then
                    combo.SelectedIndex = i
                    Return
                End If
            Next
            ' Set twice: on a bound combo Mono moves the first -1 from a later entry to entry 0.
            combo.SelectedIndex = -1
            combo.SelectedIndex = -1
        End Sub
    End Class

End Namespace
