Namespace Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ComboProductCategory
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn = New System.Windows.Forms.LinkLabel
        Me.cmb = New xPlanToolkit.Windows.Form.ComboBox
        Me.SuspendLayout()
        '
        'btn
        '
        Me.btn.Dock = System.Windows.Forms.DockStyle.Left
        Me.btn.Location = New System.Drawing.Point(0, 0)
        Me.btn.Name = "btn"
        Me.btn.Size = New System.Drawing.Size(69, 21)
        Me.btn.TabIndex = 2
        Me.btn.TabStop = True
        Me.btn.Text = "Nome:"
        Me.btn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb
        '
        Me.cmb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmb.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.cmb.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.cmb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb.FormattingEnabled = True
        Me.cmb.Location = New System.Drawing.Point(69, 0)
        Me.cmb.Name = "cmb"
        Me.cmb.Size = New System.Drawing.Size(227, 21)
        Me.cmb.TabIndex = 1
        '
        'ComboProductCategory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmb)
        Me.Controls.Add(Me.btn)
        Me.Name = "ComboPeopleClient"
        Me.Size = New System.Drawing.Size(296, 21)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn As System.Windows.Forms.LinkLabel
    Friend WithEvents cmb As xPlanToolkit.Windows.Form.ComboBox

End Class
End Namespace
