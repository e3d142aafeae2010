' Stand-in for the maker's toolkit dialogs (the real one can't be had here): MessageBox.Dialog and
' MultiChooseDialog.Dialog. Both are real modal windows; a test answers them instead through the
' Shared Answer hooks, and then nothing is shown.
Namespace xPlanToolkit.Windows.Form.MessageBox

    Public NotInheritable Class Dialog
        Public Enum Icon
            None = 0
            [Error] = 16
            Question = 32
            Warning = 48
            Information = 64
        End Enum

        ' When set, Show returns what it gives for (text, title) without showing anything.
        Public Shared Answer As Func(Of String, String, DialogResult)

        Public Shared Function Show(text As String, title As String, buttons As MessageBoxButtons, icon As Icon) As DialogResult
            If Answer IsNot Nothing Then Return Answer(text, title)
            Return Global.System.Windows.Forms.MessageBox.Show(text, title, buttons, CType(icon, MessageBoxIcon))
        End Function

        Public Shared Function Show(ex As Exception) As DialogResult
            Return Show(ex.Message, "Si sono verificati i seguenti errori:", MessageBoxButtons.OK, Icon.Error)
        End Function
    End Class

End Namespace

Namespace xPlanToolkit.Windows.Form.MultiChooseDialog

    ' Offers one button per item and a Cancel button. Show gives the chosen item, or an item
    ' whose Value is Nothing when cancelled.
    Public Class Dialog
        Public Class Item
            Public Text As String
            Public Value As Integer?
            Public Description As String
        End Class

        ' When set, Show returns the item with the value it gives (Nothing: cancelled) unshown.
        Public Shared Answer As Func(Of Dialog, Integer?)

        Public ReadOnly Title As String
        Public ReadOnly Description As String
        Public ReadOnly Items As New List(Of Item)

        Public Sub New(title As String, description As String, flag As Boolean)
            Me.Title = title
            Me.Description = description
        End Sub

        Public Sub AddItem(text As String, value As Integer, description As String)
            Items.Add(New Item With {.Text = text, .Value = value, .Description = description})
        End Sub

        Public Function Show() As Item
            Dim chosen As New Item
            If Answer IsNot Nothing Then
                Dim v As Integer? = Answer(Me)
                Return If(Items.Find(Function(i) v.HasValue AndAlso i.Value = v.Value), chosen)
            End If
            Using frm As New Global.System.Windows.Forms.Form With {.Text = Title, .StartPosition = FormStartPosition.CenterScreen, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False, .AutoSize = True}
                Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .AutoSize = True, .Padding = New Padding(8)}
                panel.Controls.Add(New Label With {.Text = Description, .AutoSize = True})
                For Each it As Item In Items
                    Dim b As New Button With {.Text = it.Text, .Width = 260, .Tag = it}
                    AddHandler b.Click, Sub(s, e)
                                            chosen = CType(CType(s, Button).Tag, Item)
                                            frm.DialogResult = DialogResult.OK
                                        End Sub
                    panel.Controls.Add(b)
                    panel.Controls.Add(New Label With {.Text = it.Description, .AutoSize = True})
                Next
                Dim cancel As New Button With {.Text = "Annulla", .Width = 260, .DialogResult = DialogResult.Cancel}
                panel.Controls.Add(cancel)
                frm.CancelButton = cancel
                frm.Controls.Add(panel)
                frm.ShowDialog()
            End Using
            Return chosen
        End Function
    End Class

End Namespace
