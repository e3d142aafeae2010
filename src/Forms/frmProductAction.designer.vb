Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductAction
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProductAction))
        Me.lv = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.lvImage = New System.Windows.Forms.ImageList(Me.components)
        Me.grpDetails = New System.Windows.Forms.GroupBox()
        Me.cmbProductIVA = New xPlanToolkit.Windows.Form.ComboBox()
        Me.lblProductIVA = New System.Windows.Forms.Label()
        Me.txtProductPrice = New xPlanToolkit.Windows.Form.MultiBox()
        Me.lblProductPrice = New System.Windows.Forms.Label()
        Me.txtProductCode = New xPlanToolkit.Windows.Form.TextBox()
        Me.txtProductDescription = New xPlanToolkit.Windows.Form.TextBox()
        Me.btnProduct = New System.Windows.Forms.LinkLabel()
        Me.btnProductAdd = New DataPLAN_SDK.Controls.Button()
        Me.txtProductQuantity = New xPlanToolkit.Windows.Form.MultiBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.imgTab = New System.Windows.Forms.ImageList(Me.components)
        Me.lvToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New DataPLAN_SDK.Controls.ToolStrip()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New DataPLAN_SDK.Controls.StatusStrip()
        Me.lblCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotalIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lvContextMenuStrip.SuspendLayout()
        Me.grpDetails.SuspendLayout()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader3, Me.ColumnHeader7})
        Me.lv.ContextMenuStrip = Me.lvContextMenuStrip
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lv.Location = New System.Drawing.Point(0, 25)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(785, 360)
        Me.lv.SmallImageList = Me.lvImage
        Me.lv.TabIndex = 1
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Codice"
        Me.ColumnHeader1.Width = 106
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Descrizione"
        Me.ColumnHeader2.Width = 240
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Prezzo €"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Quantità"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 61
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Totale €"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "IVA"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 40
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Total+IVA €"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 100
        '
        'lvContextMenuStrip
        '
        Me.lvContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDelete})
        Me.lvContextMenuStrip.Name = "lvContextMenuStrip"
        Me.lvContextMenuStrip.Size = New System.Drawing.Size(114, 26)
        '
        'btnDelete
        '
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(113, 22)
        Me.btnDelete.Text = "Elimina"
        '
        'lvImage
        '
        Me.lvImage.ImageStream = CType(resources.GetObject("lvImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lvImage.TransparentColor = System.Drawing.Color.Magenta
        Me.lvImage.Images.SetKeyName(0, "misc2.png")
        '
        'grpDetails
        '
        Me.grpDetails.BackColor = System.Drawing.Color.White
        Me.grpDetails.Controls.Add(Me.cmbProductIVA)
        Me.grpDetails.Controls.Add(Me.lblProductIVA)
        Me.grpDetails.Controls.Add(Me.txtProductPrice)
        Me.grpDetails.Controls.Add(Me.lblProductPrice)
        Me.grpDetails.Controls.Add(Me.txtProductCode)
        Me.grpDetails.Controls.Add(Me.txtProductDescription)
        Me.grpDetails.Controls.Add(Me.btnProduct)
        Me.grpDetails.Controls.Add(Me.btnProductAdd)
        Me.grpDetails.Controls.Add(Me.txtProductQuantity)
        Me.grpDetails.Controls.Add(Me.Label11)
        Me.grpDetails.Controls.Add(Me.Label9)
        Me.grpDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpDetails.Location = New System.Drawing.Point(0, 385)
        Me.grpDetails.Name = "grpDetails"
        Me.grpDetails.Size = New System.Drawing.Size(785, 86)
        Me.grpDetails.TabIndex = 0
        Me.grpDetails.TabStop = False
        Me.grpDetails.Text = "Inserimento dettaglio"
        '
        'cmbProductIVA
        '
        Me.cmbProductIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbProductIVA.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.cmbProductIVA.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.cmbProductIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProductIVA.FormattingEnabled = True
        Me.cmbProductIVA.Items.AddRange(New Object() {"0", "4", "10", "20"})
        Me.cmbProductIVA.Location = New System.Drawing.Point(643, 17)
        Me.cmbProductIVA.Name = "cmbProductIVA"
        Me.cmbProductIVA.Size = New System.Drawing.Size(50, 21)
        Me.cmbProductIVA.TabIndex = 4
        '
        'lblProductIVA
        '
        Me.lblProductIVA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProductIVA.AutoSize = True
        Me.lblProductIVA.Location = New System.Drawing.Point(617, 21)
        Me.lblProductIVA.Name = "lblProductIVA"
        Me.lblProductIVA.Size = New System.Drawing.Size(27, 13)
        Me.lblProductIVA.TabIndex = 10
        Me.lblProductIVA.Text = "IVA:"
        '
        'txtProductPrice
        '
        Me.txtProductPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProductPrice.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtProductPrice.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtProductPrice.Caption = ""
        Me.txtProductPrice.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtProductPrice.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtProductPrice.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtProductPrice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.txtProductPrice.Format = xPlanToolkit.Drawing.Format.Common.Value.Decimal
        Me.txtProductPrice.ListValueEmpty = "[Seleziona]"
        Me.txtProductPrice.Location = New System.Drawing.Point(514, 18)
        Me.txtProductPrice.MaxLenght = 32767
        Me.txtProductPrice.Multiline = False
        Me.txtProductPrice.Name = "txtProductPrice"
        Me.txtProductPrice.NumDigitAfterDecimal = CType(2, Short)
        Me.txtProductPrice.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.NumericalSeparator
        Me.txtProductPrice.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtProductPrice.Size = New System.Drawing.Size(97, 20)
        Me.txtProductPrice.TabIndex = 3
        Me.txtProductPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtProductPrice.Value = "0,00"
        Me.txtProductPrice.ValueOnError = "0"
        '
        'lblProductPrice
        '
        Me.lblProductPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProductPrice.AutoSize = True
        Me.lblProductPrice.Location = New System.Drawing.Point(469, 21)
        Me.lblProductPrice.Name = "lblProductPrice"
        Me.lblProductPrice.Size = New System.Drawing.Size(42, 13)
        Me.lblProductPrice.TabIndex = 8
        Me.lblProductPrice.Text = "Prezzo:"
        '
        'txtProductCode
        '
        Me.txtProductCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProductCode.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtProductCode.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtProductCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProductCode.ForeColorOnEmpty = System.Drawing.Color.Gainsboro
        Me.txtProductCode.Location = New System.Drawing.Point(78, 19)
        Me.txtProductCode.Name = "txtProductCode"
        Me.txtProductCode.Size = New System.Drawing.Size(289, 20)
        Me.txtProductCode.TabIndex = 0
        Me.txtProductCode.TextOnEmpty = ""
        '
        'txtProductDescription
        '
        Me.txtProductDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProductDescription.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtProductDescription.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtProductDescription.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProductDescription.ForeColorOnEmpty = System.Drawing.Color.Gainsboro
        Me.txtProductDescription.Location = New System.Drawing.Point(78, 46)
        Me.txtProductDescription.MaxLength = 255
        Me.txtProductDescription.Multiline = True
        Me.txtProductDescription.Name = "txtProductDescription"
        Me.txtProductDescription.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtProductDescription.Size = New System.Drawing.Size(615, 33)
        Me.txtProductDescription.TabIndex = 1
        Me.txtProductDescription.TextOnEmpty = ""
        '
        'btnProduct
        '
        Me.btnProduct.AutoSize = True
        Me.btnProduct.Location = New System.Drawing.Point(22, 22)
        Me.btnProduct.Name = "btnProduct"
        Me.btnProduct.Size = New System.Drawing.Size(50, 13)
        Me.btnProduct.TabIndex = 0
        Me.btnProduct.TabStop = True
        Me.btnProduct.Text = "Prodotto:"
        '
        'btnProductAdd
        '
        Me.btnProductAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProductAdd.BackgroundImage = CType(resources.GetObject("btnProductAdd.BackgroundImage"), System.Drawing.Image)
        Me.btnProductAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnProductAdd.ForeColor = System.Drawing.Color.White
        Me.btnProductAdd.Image = My.Resources.Resources.Add
        Me.btnProductAdd.Location = New System.Drawing.Point(704, 57)
        Me.btnProductAdd.Name = "btnProductAdd"
        Me.btnProductAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnProductAdd.TabIndex = 5
        Me.btnProductAdd.Text = "inserisci"
        Me.btnProductAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnProductAdd.UseVisualStyleBackColor = True
        '
        'txtProductQuantity
        '
        Me.txtProductQuantity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProductQuantity.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtProductQuantity.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtProductQuantity.Caption = ""
        Me.txtProductQuantity.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtProductQuantity.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtProductQuantity.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtProductQuantity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.txtProductQuantity.Format = xPlanToolkit.Drawing.Format.Common.Value.Decimal
        Me.txtProductQuantity.ListValueEmpty = "[Seleziona]"
        Me.txtProductQuantity.Location = New System.Drawing.Point(406, 18)
        Me.txtProductQuantity.MaxLenght = 32767
        Me.txtProductQuantity.Multiline = False
        Me.txtProductQuantity.Name = "txtProductQuantity"
        Me.txtProductQuantity.NumDigitAfterDecimal = CType(0, Short)
        Me.txtProductQuantity.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.NumericalSeparator
        Me.txtProductQuantity.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtProductQuantity.Size = New System.Drawing.Size(51, 20)
        Me.txtProductQuantity.TabIndex = 2
        Me.txtProductQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtProductQuantity.Value = "1"
        Me.txtProductQuantity.ValueOnError = "0"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(373, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Q.tà:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Descrizione:"
        '
        'BindingSource
        '
        Me.BindingSource.DataMember = "Entity_History"
        '
        'imgTab
        '
        Me.imgTab.ImageStream = CType(resources.GetObject("imgTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTab.TransparentColor = System.Drawing.Color.Transparent
        Me.imgTab.Images.SetKeyName(0, "Edit.png")
        Me.imgTab.Images.SetKeyName(1, "user_banc.png")
        Me.imgTab.Images.SetKeyName(2, "objects.png")
        Me.imgTab.Images.SetKeyName(3, "history.png")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.ForeColor = System.Drawing.Color.White
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(785, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 22)
        Me.btnSave.Text = "Conferma operazione"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackgroundImage = CType(resources.GetObject("StatusStrip.BackgroundImage"), System.Drawing.Image)
        Me.StatusStrip.ForeColor = System.Drawing.Color.White
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblCount, Me.lblTotal, Me.lblTotalIVA})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 471)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(785, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 6
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'lblCount
        '
        Me.lblCount.Image = My.Resources.Resources.misc2
        Me.lblCount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(575, 17)
        Me.lblCount.Spring = True
        Me.lblCount.Text = "Prodotti: 0"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.Image = My.Resources.Resources.euro
        Me.lblTotal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(83, 17)
        Me.lblTotal.Text = "Totale: 0,00"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalIVA
        '
        Me.lblTotalIVA.Image = My.Resources.Resources.euro
        Me.lblTotalIVA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotalIVA.Name = "lblTotalIVA"
        Me.lblTotalIVA.Size = New System.Drawing.Size(112, 17)
        Me.lblTotalIVA.Text = "Totale ivato: 0,00"
        Me.lblTotalIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmProductAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(785, 493)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.grpDetails)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmProductAction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "-"
        Me.lvContextMenuStrip.ResumeLayout(False)
        Me.grpDetails.ResumeLayout(False)
        Me.grpDetails.PerformLayout()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgTab As System.Windows.Forms.ImageList
    Friend WithEvents BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NameCompleteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressCompleteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FiscalCodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIVADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneHomeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneOfficeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneMobileDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneFaxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WebDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiverNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiverAddressDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpDetails As System.Windows.Forms.GroupBox
    Friend WithEvents txtProductDescription As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents btnProduct As System.Windows.Forms.LinkLabel
    Friend WithEvents btnProductAdd As DataPLAN_SDK.Controls.Button
    Friend WithEvents txtProductQuantity As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lvContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lvImage As System.Windows.Forms.ImageList
    Friend WithEvents lvToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStrip1 As DataPLAN_SDK.Controls.ToolStrip
    Friend WithEvents TotalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtProductCode As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents DocumentNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocumentDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PeopleNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbProductIVA As xPlanToolkit.Windows.Form.ComboBox
    Friend WithEvents lblProductIVA As System.Windows.Forms.Label
    Friend WithEvents txtProductPrice As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents lblProductPrice As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip As DataPLAN_SDK.Controls.StatusStrip
    Friend WithEvents lblCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotalIVA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
End Class
End Namespace
