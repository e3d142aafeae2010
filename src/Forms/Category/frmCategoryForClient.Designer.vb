Namespace Forms.Category
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategoryForClient
    Inherits DataPLAN_SDK.Forms.frmBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategoryForClient))
        Me.lvClient = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblDescription = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.lvCategoryForClient = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.btnlvCategoryForClient = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.srcGrid = New DataPLAN_SDK.Controls.SearchGrid.SearchGrid
        Me.btnlvClient = New System.Windows.Forms.LinkLabel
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
        'lvClient
        '
        Me.lvClient.CheckBoxes = True
        Me.lvClient.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6})
        Me.lvClient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvClient.FullRowSelect = True
        Me.lvClient.GridLines = True
        Me.lvClient.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvClient.Location = New System.Drawing.Point(0, 46)
        Me.lvClient.Name = "lvClient"
        Me.lvClient.Size = New System.Drawing.Size(400, 369)
        Me.lvClient.TabIndex = 2
        Me.lvClient.UseCompatibleStateImageBehavior = False
        Me.lvClient.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Nome"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Indirizzo"
        Me.ColumnHeader4.Width = 180
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "P.Iva"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 90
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
        Me.PictureBox1.Image = Global.ProductLibrary.My.Resources.Resources.ClientBox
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
        Me.pnlLeft.Controls.Add(Me.lvCategoryForClient)
        Me.pnlLeft.Controls.Add(Me.btnlvCategoryForClient)
        Me.pnlLeft.Controls.Add(Me.Label1)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 67)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(400, 438)
        Me.pnlLeft.TabIndex = 4
        '
        'lvCategoryForClient
        '
        Me.lvCategoryForClient.CheckBoxes = True
        Me.lvCategoryForClient.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5})
        Me.lvCategoryForClient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCategoryForClient.FullRowSelect = True
        Me.lvCategoryForClient.GridLines = True
        Me.lvCategoryForClient.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvCategoryForClient.Location = New System.Drawing.Point(0, 20)
        Me.lvCategoryForClient.Name = "lvCategoryForClient"
        Me.lvCategoryForClient.Size = New System.Drawing.Size(400, 395)
        Me.lvCategoryForClient.TabIndex = 3
        Me.lvCategoryForClient.UseCompatibleStateImageBehavior = False
        Me.lvCategoryForClient.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nome"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Indirizzo"
        Me.ColumnHeader2.Width = 180
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "P.Iva"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 90
        '
        'btnlvCategoryForClient
        '
        Me.btnlvCategoryForClient.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnlvCategoryForClient.Location = New System.Drawing.Point(0, 415)
        Me.btnlvCategoryForClient.Name = "btnlvCategoryForClient"
        Me.btnlvCategoryForClient.Size = New System.Drawing.Size(400, 23)
        Me.btnlvCategoryForClient.TabIndex = 4
        Me.btnlvCategoryForClient.TabStop = True
        Me.btnlvCategoryForClient.Text = "Seleziona tutto"
        Me.btnlvCategoryForClient.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Clienti contenuti nella categoria"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRight
        '
        Me.pnlRight.BackColor = System.Drawing.Color.Transparent
        Me.pnlRight.Controls.Add(Me.lvClient)
        Me.pnlRight.Controls.Add(Me.srcGrid)
        Me.pnlRight.Controls.Add(Me.btnlvClient)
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
        'btnlvClient
        '
        Me.btnlvClient.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnlvClient.Location = New System.Drawing.Point(0, 415)
        Me.btnlvClient.Name = "btnlvClient"
        Me.btnlvClient.Size = New System.Drawing.Size(400, 23)
        Me.btnlvClient.TabIndex = 5
        Me.btnlvClient.TabStop = True
        Me.btnlvClient.Text = "Seleziona tutto"
        Me.btnlvClient.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Clienti disponibili"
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
        'frmCategoryForClient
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
        Me.Name = "frmCategoryForClient"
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
    Friend WithEvents lvClient As System.Windows.Forms.ListView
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
    Friend WithEvents lvCategoryForClient As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnlvCategoryForClient As System.Windows.Forms.LinkLabel
    Friend WithEvents btnlvClient As System.Windows.Forms.LinkLabel
    Friend WithEvents srcGrid As DataPLAN_SDK.Controls.SearchGrid.SearchGrid
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
