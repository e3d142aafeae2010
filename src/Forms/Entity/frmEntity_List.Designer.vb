Namespace Forms.Entity
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEntity_List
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.txtCode = New xPlanToolkit.Windows.Form.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New xPlanToolkit.Windows.Form.TextBox()
        Me.cmbClient = New PeopleClientLibrary.Controls.ComboPeople()
        Me.cmbCategory = New ProductLibrary.Controls.ComboProductCategory()
        Me.btnSearch = New DataPLAN_SDK.Controls.Button()
        Me.btnClear = New DataPLAN_SDK.Controls.Button()
        Me.pnlRight = New System.Windows.Forms.Panel()
        Me.btnSheet = New DataPLAN_SDK.Controls.Button()
        Me.btnPhoto = New DataPLAN_SDK.Controls.Button()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlTop.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'pnlTop
        Me.pnlTop.BackColor = System.Drawing.Color.White
        Me.pnlTop.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.lblCode, Me.txtCode, Me.lblDescription, Me.txtDescription, Me.cmbClient, Me.cmbCategory, Me.btnSearch, Me.btnClear})
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(880, 68)
        Me.pnlTop.TabIndex = 0
        'PictureBox1
        Me.PictureBox1.Image = Global.ProductLibrary.My.Resources.Resources.list_32
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabStop = False
        'lblCode
        Me.lblCode.AutoSize = True
        Me.lblCode.Location = New System.Drawing.Point(56, 12)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Text = "Codice:"
        'txtCode
        Me.txtCode.Location = New System.Drawing.Point(130, 9)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(160, 20)
        Me.txtCode.TabIndex = 1
        'lblDescription
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(56, 40)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Text = "Descrizione:"
        'txtDescription
        Me.txtDescription.Location = New System.Drawing.Point(130, 37)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(160, 20)
        Me.txtDescription.TabIndex = 2
        'cmbClient
        Me.cmbClient.BtnPadding = New System.Windows.Forms.Padding(0)
        Me.cmbClient.BtnText = "Cliente:"
        Me.cmbClient.BtnTextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmbClient.BtnWidth = 70
        Me.cmbClient.Location = New System.Drawing.Point(310, 9)
        Me.cmbClient.Name = "cmbClient"
        Me.cmbClient.Size = New System.Drawing.Size(320, 21)
        Me.cmbClient.TabIndex = 3
        'cmbCategory
        Me.cmbCategory.BtnPadding = New System.Windows.Forms.Padding(0)
        Me.cmbCategory.BtnText = "Categoria:"
        Me.cmbCategory.BtnTextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmbCategory.BtnWidth = 70
        Me.cmbCategory.Location = New System.Drawing.Point(310, 37)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(320, 21)
        Me.cmbCategory.TabIndex = 4
        'btnSearch
        Me.btnSearch.Image = Global.ProductLibrary.My.Resources.Resources.search
        Me.btnSearch.Location = New System.Drawing.Point(650, 7)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(120, 24)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "Cerca"
        Me.btnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'btnClear
        Me.btnClear.Image = Global.ProductLibrary.My.Resources.Resources.Cancel
        Me.btnClear.Location = New System.Drawing.Point(650, 35)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(120, 24)
        Me.btnClear.TabIndex = 6
        Me.btnClear.Text = "Azzera filtri"
        Me.btnClear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'pnlRight
        Me.pnlRight.Controls.Add(Me.btnSheet)
        Me.pnlRight.Controls.Add(Me.btnPhoto)
        Me.pnlRight.Controls.Add(Me.picPhoto)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlRight.Size = New System.Drawing.Size(220, 400)
        Me.pnlRight.TabIndex = 2
        'picPhoto
        Me.picPhoto.BackColor = System.Drawing.Color.White
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPhoto.Dock = System.Windows.Forms.DockStyle.Top
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(212, 212)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto.TabStop = False
        'btnPhoto
        Me.btnPhoto.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnPhoto.Image = Global.ProductLibrary.My.Resources.Resources.objects
        Me.btnPhoto.Name = "btnPhoto"
        Me.btnPhoto.Size = New System.Drawing.Size(212, 26)
        Me.btnPhoto.TabIndex = 0
        Me.btnPhoto.Text = "Apri foto"
        Me.btnPhoto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'btnSheet
        Me.btnSheet.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSheet.Image = Global.ProductLibrary.My.Resources.Resources.Document
        Me.btnSheet.Name = "btnSheet"
        Me.btnSheet.Size = New System.Drawing.Size(212, 26)
        Me.btnSheet.TabIndex = 1
        Me.btnSheet.Text = "Apri scheda"
        Me.btnSheet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        'dgv
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.AutoGenerateColumns = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colImage, Me.colCode, Me.colInfo, Me.colTotal})
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.TabIndex = 1
        'colImage
        Me.colImage.DataPropertyName = "Image"
        Me.colImage.HeaderText = ""
        Me.colImage.Name = "colImage"
        Me.colImage.Width = 28
        'colCode
        Me.colCode.DataPropertyName = "Code"
        Me.colCode.HeaderText = "Codice"
        Me.colCode.Name = "colCode"
        Me.colCode.Width = 140
        'colInfo
        Me.colInfo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colInfo.DataPropertyName = "Info"
        Me.colInfo.HeaderText = "Informazioni"
        Me.colInfo.Name = "colInfo"
        'colTotal
        Me.colTotal.DataPropertyName = "Total"
        Me.colTotal.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTotal.DefaultCellStyle.Format = "N2"
        Me.colTotal.HeaderText = "Prezzo €"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.Width = 100
        'frmEntity_List
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(880, 520)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = Global.ProductLibrary.My.Resources.Resources.product_icon
        Me.KeyPreview = True
        Me.Name = "frmEntity_List"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listini"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.pnlRight.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents cmbClient As PeopleClientLibrary.Controls.ComboPeople
    Friend WithEvents cmbCategory As ProductLibrary.Controls.ComboProductCategory
    Friend WithEvents btnSearch As DataPLAN_SDK.Controls.Button
    Friend WithEvents btnClear As DataPLAN_SDK.Controls.Button
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents btnPhoto As DataPLAN_SDK.Controls.Button
    Friend WithEvents btnSheet As DataPLAN_SDK.Controls.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colInfo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotal As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
