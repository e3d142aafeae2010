Imports ProductLibrary.Classes
Namespace Forms.Category
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategoryForEntity
    Inherits DataPLAN_SDK.Forms.frmBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategoryForEntity))
        Me.lvEntity = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblDescription = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.lvCategoryForEntity = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.btnlvCategoryForEntity = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.srcGrid = New DataPLAN_SDK.Controls.SearchGrid.SearchGrid
        Me.btnlvEntity = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlCenter = New System.Windows.Forms.Panel
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        Me.pnlCenter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvEntity
        '
        Me.lvEntity.CheckBoxes = True
        Me.lvEntity.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvEntity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvEntity.FullRowSelect = True
        Me.lvEntity.GridLines = True
        Me.lvEntity.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvEntity.Location = New System.Drawing.Point(0, 46)
        Me.lvEntity.Name = "lvEntity"
        Me.lvEntity.Size = New System.Drawing.Size(400, 369)
        Me.lvEntity.TabIndex = 2
        Me.lvEntity.UseCompatibleStateImageBehavior = False
        Me.lvEntity.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Codice"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Descrizione"
        Me.ColumnHeader4.Width = 270
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.lblDescription)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(854, 67)
        Me.Panel2.TabIndex = 1
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(59, 31)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(447, 30)
        Me.lblDescription.TabIndex = 2
        Me.lblDescription.Text = "lblDescription"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ProductLibrary.My.Resources.Resources.miscBox
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnlLeft.Controls.Add(Me.lvCategoryForEntity)
        Me.pnlLeft.Controls.Add(Me.btnlvCategoryForEntity)
        Me.pnlLeft.Controls.Add(Me.Label1)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 67)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(400, 438)
        Me.pnlLeft.TabIndex = 4
        '
        'lvCategoryForEntity
        '
        Me.lvCategoryForEntity.CheckBoxes = True
        Me.lvCategoryForEntity.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvCategoryForEntity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCategoryForEntity.FullRowSelect = True
        Me.lvCategoryForEntity.GridLines = True
        Me.lvCategoryForEntity.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvCategoryForEntity.Location = New System.Drawing.Point(0, 20)
        Me.lvCategoryForEntity.Name = "lvCategoryForEntity"
        Me.lvCategoryForEntity.Size = New System.Drawing.Size(400, 395)
        Me.lvCategoryForEntity.TabIndex = 3
        Me.lvCategoryForEntity.UseCompatibleStateImageBehavior = False
        Me.lvCategoryForEntity.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Codice"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Descrizione"
        Me.ColumnHeader2.Width = 270
        '
        'btnlvCategoryForEntity
        '
        Me.btnlvCategoryForEntity.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnlvCategoryForEntity.Location = New System.Drawing.Point(0, 415)
        Me.btnlvCategoryForEntity.Name = "btnlvCategoryForEntity"
        Me.btnlvCategoryForEntity.Size = New System.Drawing.Size(400, 23)
        Me.btnlvCategoryForEntity.TabIndex = 4
        Me.btnlvCategoryForEntity.TabStop = True
        Me.btnlvCategoryForEntity.Text = "Seleziona tutto"
        Me.btnlvCategoryForEntity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Prodotti contenuti nella categoria"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRight
        '
        Me.pnlRight.BackColor = System.Drawing.Color.Transparent
        Me.pnlRight.Controls.Add(Me.lvEntity)
        Me.pnlRight.Controls.Add(Me.srcGrid)
        Me.pnlRight.Controls.Add(Me.btnlvEntity)
        Me.pnlRight.Controls.Add(Me.Label2)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(454, 67)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(400, 438)
        Me.pnlRight.TabIndex = 5
        '
        'srcGrid
        '
        Me.srcGrid.BackColor = System.Drawing.Color.Transparent
        Me.srcGrid.BackgroundImage = CType(resources.GetObject("srcGrid.BackgroundImage"), System.Drawing.Image)
        Me.srcGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.srcGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.srcGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.srcGrid.Location = New System.Drawing.Point(0, 20)
        Me.srcGrid.Name = "srcGrid"
        Me.srcGrid.Size = New System.Drawing.Size(400, 26)
        Me.srcGrid.TabIndex = 8
        '
        'btnlvEntity
        '
        Me.btnlvEntity.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnlvEntity.Location = New System.Drawing.Point(0, 415)
        Me.btnlvEntity.Name = "btnlvEntity"
        Me.btnlvEntity.Size = New System.Drawing.Size(400, 23)
        Me.btnlvEntity.TabIndex = 5
        Me.btnlvEntity.TabStop = True
        Me.btnlvEntity.Text = "Seleziona tutto"
        Me.btnlvEntity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Prodotti disponibili"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCenter
        '
        Me.pnlCenter.BackColor = System.Drawing.Color.Transparent
        Me.pnlCenter.Controls.Add(Me.btnRemove)
        Me.pnlCenter.Controls.Add(Me.btnAdd)
        Me.pnlCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCenter.Location = New System.Drawing.Point(400, 67)
        Me.pnlCenter.Name = "pnlCenter"
        Me.pnlCenter.Size = New System.Drawing.Size(54, 438)
        Me.pnlCenter.TabIndex = 6
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnRemove.Image = Global.ProductLibrary.My.Resources.Resources.arrow_forward_16
        Me.btnRemove.Location = New System.Drawing.Point(6, 176)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(43, 43)
        Me.btnRemove.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnRemove, "Escludi")
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAdd.Image = Global.ProductLibrary.My.Resources.Resources.arrow_back_16
        Me.btnAdd.Location = New System.Drawing.Point(6, 127)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(43, 43)
        Me.btnAdd.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Includi")
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'frmCategoryForEntity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(854, 505)
        Me.Controls.Add(Me.pnlCenter)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmCategoryForEntity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listino per categoria"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlRight.ResumeLayout(False)
        Me.pnlCenter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvEntity As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents pnlCenter As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lvCategoryForEntity As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnlvCategoryForEntity As System.Windows.Forms.LinkLabel
    Friend WithEvents btnlvEntity As System.Windows.Forms.LinkLabel
    Friend WithEvents srcGrid As DataPLAN_SDK.Controls.SearchGrid.SearchGrid
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
