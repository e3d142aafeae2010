Namespace Forms.Entity
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEntity_Single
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEntity_Single))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPageData = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtProductNote = New xPlanToolkit.Windows.Form.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPrice = New xPlanToolkit.Windows.Form.MultiBox()
        Me.txtCode = New xPlanToolkit.Windows.Form.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtUnit = New xPlanToolkit.Windows.Form.TextBox()
        Me.txtDescription = New xPlanToolkit.Windows.Form.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkIsAssembled = New System.Windows.Forms.CheckBox()
        Me.pnlQuantity = New System.Windows.Forms.Panel()
        Me.txtStockMaximal = New xPlanToolkit.Windows.Form.MultiBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtStockMinimal = New xPlanToolkit.Windows.Form.MultiBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtQuantity = New xPlanToolkit.Windows.Form.MultiBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbIVA = New xPlanToolkit.Windows.Form.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtQuantityForPriceByQuantity = New xPlanToolkit.Windows.Form.MultiBox()
        Me.txtPriceByQuantity = New xPlanToolkit.Windows.Form.MultiBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPageDetails = New System.Windows.Forms.TabPage()
        Me.btnDetails = New System.Windows.Forms.LinkLabel()
        Me.txtDetailsQuantity = New xPlanToolkit.Windows.Form.MultiBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnDetailsAdd = New DataPLAN_SDK.Controls.Button()
        Me.cmbDetailsCode = New System.Windows.Forms.ComboBox()
        Me.lvDetails = New System.Windows.Forms.ListView()
        Me.Codice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Descrizione = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Quantità = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvDetailsContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnDetailsDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgTab = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPageSupplier = New System.Windows.Forms.TabPage()
        Me.cmbSupplier = New PeopleSupplierLibrary.Controls.ComboPeople()
        Me.txtSupplierPrice = New xPlanToolkit.Windows.Form.MultiBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnSupplierAdd = New DataPLAN_SDK.Controls.Button()
        Me.lvSupplier = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvSupplierContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnSupplierDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPageFeature = New System.Windows.Forms.TabPage()
        Me.GV_Feature = New DataPLAN_SDK.Controls.ControlFeatureGrid()
        Me.TabPageHistory = New System.Windows.Forms.TabPage()
        Me.DGW = New System.Windows.Forms.DataGridView()
        Me.History_Action = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.History_User = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HistoryDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockMinimalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockMaximalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PriceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsAssembledDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IsTrashedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStrip1 = New DataPLAN_SDK.Controls.ToolStrip()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.TabControl.SuspendLayout()
        Me.TabPageData.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.pnlQuantity.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPageDetails.SuspendLayout()
        Me.lvDetailsContextMenu.SuspendLayout()
        Me.TabPageSupplier.SuspendLayout()
        Me.lvSupplierContextMenu.SuspendLayout()
        Me.TabPageFeature.SuspendLayout()
        Me.TabPageHistory.SuspendLayout()
        CType(Me.DGW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPageData)
        Me.TabControl.Controls.Add(Me.TabPageDetails)
        Me.TabControl.Controls.Add(Me.TabPageSupplier)
        Me.TabControl.Controls.Add(Me.TabPageFeature)
        Me.TabControl.Controls.Add(Me.TabPageHistory)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.ImageList = Me.imgTab
        Me.TabControl.Location = New System.Drawing.Point(0, 25)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(598, 435)
        Me.TabControl.TabIndex = 0
        '
        'TabPageData
        '
        Me.TabPageData.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPageData.ImageIndex = 0
        Me.TabPageData.Location = New System.Drawing.Point(4, 23)
        Me.TabPageData.Name = "TabPageData"
        Me.TabPageData.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageData.Size = New System.Drawing.Size(590, 408)
        Me.TabPageData.TabIndex = 0
        Me.TabPageData.Text = "Principale"
        Me.TabPageData.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.txtProductNote, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPrice, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.txtCode, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtUnit, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDescription, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.chkIsAssembled, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.pnlQuantity, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbIVA, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 1, 7)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 10
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(584, 377)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'txtProductNote
        '
        Me.txtProductNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtProductNote.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtProductNote.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtProductNote.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProductNote.ForeColorOnEmpty = System.Drawing.Color.Gainsboro
        Me.txtProductNote.Location = New System.Drawing.Point(103, 215)
        Me.txtProductNote.Multiline = True
        Me.txtProductNote.Name = "txtProductNote"
        Me.txtProductNote.Size = New System.Drawing.Size(383, 44)
        Me.txtProductNote.TabIndex = 23
        Me.txtProductNote.TextOnEmpty = ""
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(54, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Codice:"
        '
        'txtPrice
        '
        Me.txtPrice.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtPrice.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtPrice.Caption = ""
        Me.txtPrice.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtPrice.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPrice.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtPrice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.txtPrice.Format = xPlanToolkit.Drawing.Format.Common.Value.[Decimal]
        Me.txtPrice.ListValueEmpty = "[Seleziona]"
        Me.txtPrice.Location = New System.Drawing.Point(103, 159)
        Me.txtPrice.MaxLenght = 32767
        Me.txtPrice.Multiline = False
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.NumDigitAfterDecimal = CType(2, Short)
        Me.txtPrice.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.Euro
        Me.txtPrice.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPrice.Size = New System.Drawing.Size(100, 20)
        Me.txtPrice.TabIndex = 6
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPrice.Value = "0,00"
        Me.txtPrice.ValueOnError = "0"
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCode.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtCode.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode.ForeColorOnEmpty = System.Drawing.Color.Gainsboro
        Me.txtCode.Location = New System.Drawing.Point(103, 3)
        Me.txtCode.MaxLength = 50
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(121, 20)
        Me.txtCode.TabIndex = 0
        Me.txtCode.TextOnEmpty = ""
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(55, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Prezzo:"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(42, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Giacenza:"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(62, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Unità:"
        '
        'txtUnit
        '
        Me.txtUnit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUnit.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtUnit.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtUnit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUnit.ForeColorOnEmpty = System.Drawing.Color.Gainsboro
        Me.txtUnit.Location = New System.Drawing.Point(103, 55)
        Me.txtUnit.MaxLength = 50
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Size = New System.Drawing.Size(59, 20)
        Me.txtUnit.TabIndex = 2
        Me.txtUnit.Text = "PZ"
        Me.txtUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUnit.TextOnEmpty = ""
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtDescription.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtDescription.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescription.ForeColorOnEmpty = System.Drawing.Color.Gainsboro
        Me.txtDescription.Location = New System.Drawing.Point(103, 29)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(383, 20)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.TextOnEmpty = ""
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(32, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Descrizione:"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(33, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Assemblato:"
        '
        'chkIsAssembled
        '
        Me.chkIsAssembled.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkIsAssembled.AutoSize = True
        Me.chkIsAssembled.Location = New System.Drawing.Point(103, 110)
        Me.chkIsAssembled.Name = "chkIsAssembled"
        Me.chkIsAssembled.Size = New System.Drawing.Size(15, 14)
        Me.chkIsAssembled.TabIndex = 4
        Me.chkIsAssembled.UseVisualStyleBackColor = True
        '
        'pnlQuantity
        '
        Me.pnlQuantity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlQuantity.Controls.Add(Me.txtStockMaximal)
        Me.pnlQuantity.Controls.Add(Me.Label9)
        Me.pnlQuantity.Controls.Add(Me.txtStockMinimal)
        Me.pnlQuantity.Controls.Add(Me.Label3)
        Me.pnlQuantity.Controls.Add(Me.txtQuantity)
        Me.pnlQuantity.Location = New System.Drawing.Point(100, 78)
        Me.pnlQuantity.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlQuantity.Name = "pnlQuantity"
        Me.pnlQuantity.Size = New System.Drawing.Size(484, 26)
        Me.pnlQuantity.TabIndex = 3
        '
        'txtStockMaximal
        '
        Me.txtStockMaximal.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtStockMaximal.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtStockMaximal.Caption = ""
        Me.txtStockMaximal.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtStockMaximal.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtStockMaximal.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtStockMaximal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.txtStockMaximal.Format = xPlanToolkit.Drawing.Format.Common.Value.Integer
        Me.txtStockMaximal.ListValueEmpty = "[Seleziona]"
        Me.txtStockMaximal.Location = New System.Drawing.Point(305, 3)
        Me.txtStockMaximal.MaxLenght = 32767
        Me.txtStockMaximal.Multiline = False
        Me.txtStockMaximal.Name = "txtStockMaximal"
        Me.txtStockMaximal.NumDigitAfterDecimal = CType(0, Short)
        Me.txtStockMaximal.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.Euro
        Me.txtStockMaximal.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtStockMaximal.Size = New System.Drawing.Size(58, 20)
        Me.txtStockMaximal.TabIndex = 4
        Me.txtStockMaximal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStockMaximal.Value = "0"
        Me.txtStockMaximal.ValueOnError = "0"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(233, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Scorta max.:"
        '
        'txtStockMinimal
        '
        Me.txtStockMinimal.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtStockMinimal.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtStockMinimal.Caption = ""
        Me.txtStockMinimal.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtStockMinimal.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtStockMinimal.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtStockMinimal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.txtStockMinimal.Format = xPlanToolkit.Drawing.Format.Common.Value.Integer
        Me.txtStockMinimal.ListValueEmpty = "[Seleziona]"
        Me.txtStockMinimal.Location = New System.Drawing.Point(154, 3)
        Me.txtStockMinimal.MaxLenght = 32767
        Me.txtStockMinimal.Multiline = False
        Me.txtStockMinimal.Name = "txtStockMinimal"
        Me.txtStockMinimal.NumDigitAfterDecimal = CType(0, Short)
        Me.txtStockMinimal.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.Euro
        Me.txtStockMinimal.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtStockMinimal.Size = New System.Drawing.Size(58, 20)
        Me.txtStockMinimal.TabIndex = 2
        Me.txtStockMinimal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStockMinimal.Value = "0"
        Me.txtStockMinimal.ValueOnError = "0"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(85, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Scorta min.:"
        '
        'txtQuantity
        '
        Me.txtQuantity.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtQuantity.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtQuantity.Caption = ""
        Me.txtQuantity.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtQuantity.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtQuantity.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtQuantity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.txtQuantity.Format = xPlanToolkit.Drawing.Format.Common.Value.[Decimal]
        Me.txtQuantity.ListValueEmpty = "[Seleziona]"
        Me.txtQuantity.Location = New System.Drawing.Point(3, 3)
        Me.txtQuantity.MaxLenght = 32767
        Me.txtQuantity.Multiline = False
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.NumDigitAfterDecimal = CType(0, Short)
        Me.txtQuantity.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.Integer
        Me.txtQuantity.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtQuantity.Size = New System.Drawing.Size(59, 20)
        Me.txtQuantity.TabIndex = 0
        Me.txtQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtQuantity.Value = "1"
        Me.txtQuantity.ValueOnError = "0"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(72, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Iva:"
        '
        'cmbIVA
        '
        Me.cmbIVA.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbIVA.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.cmbIVA.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.cmbIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIVA.FormattingEnabled = True
        Me.cmbIVA.Items.AddRange(New Object() {"0", "4", "10", "20"})
        Me.cmbIVA.Location = New System.Drawing.Point(103, 133)
        Me.cmbIVA.Name = "cmbIVA"
        Me.cmbIVA.Size = New System.Drawing.Size(50, 21)
        Me.cmbIVA.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(55, 190)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Prezzo:"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(64, 230)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Note:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtQuantityForPriceByQuantity)
        Me.Panel1.Controls.Add(Me.txtPriceByQuantity)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(103, 185)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(478, 24)
        Me.Panel1.TabIndex = 22
        '
        'txtQuantityForPriceByQuantity
        '
        Me.txtQuantityForPriceByQuantity.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtQuantityForPriceByQuantity.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtQuantityForPriceByQuantity.Caption = ""
        Me.txtQuantityForPriceByQuantity.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtQuantityForPriceByQuantity.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtQuantityForPriceByQuantity.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtQuantityForPriceByQuantity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.txtQuantityForPriceByQuantity.Format = xPlanToolkit.Drawing.Format.Common.Value.[Decimal]
        Me.txtQuantityForPriceByQuantity.ListValueEmpty = "[Seleziona]"
        Me.txtQuantityForPriceByQuantity.Location = New System.Drawing.Point(223, 2)
        Me.txtQuantityForPriceByQuantity.MaxLenght = 32767
        Me.txtQuantityForPriceByQuantity.Multiline = False
        Me.txtQuantityForPriceByQuantity.Name = "txtQuantityForPriceByQuantity"
        Me.txtQuantityForPriceByQuantity.NumDigitAfterDecimal = CType(0, Short)
        Me.txtQuantityForPriceByQuantity.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.Integer
        Me.txtQuantityForPriceByQuantity.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtQuantityForPriceByQuantity.Size = New System.Drawing.Size(59, 20)
        Me.txtQuantityForPriceByQuantity.TabIndex = 23
        Me.txtQuantityForPriceByQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtQuantityForPriceByQuantity.Value = "1"
        Me.txtQuantityForPriceByQuantity.ValueOnError = "0"
        '
        'txtPriceByQuantity
        '
        Me.txtPriceByQuantity.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtPriceByQuantity.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtPriceByQuantity.Caption = ""
        Me.txtPriceByQuantity.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtPriceByQuantity.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPriceByQuantity.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtPriceByQuantity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.txtPriceByQuantity.Format = xPlanToolkit.Drawing.Format.Common.Value.[Decimal]
        Me.txtPriceByQuantity.ListValueEmpty = "[Seleziona]"
        Me.txtPriceByQuantity.Location = New System.Drawing.Point(0, 2)
        Me.txtPriceByQuantity.MaxLenght = 32767
        Me.txtPriceByQuantity.Multiline = False
        Me.txtPriceByQuantity.Name = "txtPriceByQuantity"
        Me.txtPriceByQuantity.NumDigitAfterDecimal = CType(2, Short)
        Me.txtPriceByQuantity.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.Euro
        Me.txtPriceByQuantity.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPriceByQuantity.Size = New System.Drawing.Size(100, 20)
        Me.txtPriceByQuantity.TabIndex = 22
        Me.txtPriceByQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPriceByQuantity.Value = "0,00"
        Me.txtPriceByQuantity.ValueOnError = "0"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(109, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "se supera la quantità:"
        '
        'TabPageDetails
        '
        Me.TabPageDetails.Controls.Add(Me.btnDetails)
        Me.TabPageDetails.Controls.Add(Me.txtDetailsQuantity)
        Me.TabPageDetails.Controls.Add(Me.Label10)
        Me.TabPageDetails.Controls.Add(Me.btnDetailsAdd)
        Me.TabPageDetails.Controls.Add(Me.cmbDetailsCode)
        Me.TabPageDetails.Controls.Add(Me.lvDetails)
        Me.TabPageDetails.ImageIndex = 1
        Me.TabPageDetails.Location = New System.Drawing.Point(4, 23)
        Me.TabPageDetails.Name = "TabPageDetails"
        Me.TabPageDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDetails.Size = New System.Drawing.Size(590, 408)
        Me.TabPageDetails.TabIndex = 4
        Me.TabPageDetails.Text = "Dettagli assemblato"
        Me.TabPageDetails.UseVisualStyleBackColor = True
        '
        'btnDetails
        '
        Me.btnDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDetails.AutoSize = True
        Me.btnDetails.Location = New System.Drawing.Point(6, 379)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(46, 13)
        Me.btnDetails.TabIndex = 5
        Me.btnDetails.TabStop = True
        Me.btnDetails.Text = "Dettagli:"
        '
        'txtDetailsQuantity
        '
        Me.txtDetailsQuantity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDetailsQuantity.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtDetailsQuantity.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtDetailsQuantity.Caption = ""
        Me.txtDetailsQuantity.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtDetailsQuantity.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDetailsQuantity.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDetailsQuantity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.txtDetailsQuantity.Format = xPlanToolkit.Drawing.Format.Common.Value.Integer
        Me.txtDetailsQuantity.ListValueEmpty = "[Seleziona]"
        Me.txtDetailsQuantity.Location = New System.Drawing.Point(399, 376)
        Me.txtDetailsQuantity.MaxLenght = 32767
        Me.txtDetailsQuantity.Multiline = False
        Me.txtDetailsQuantity.Name = "txtDetailsQuantity"
        Me.txtDetailsQuantity.NumDigitAfterDecimal = CType(0, Short)
        Me.txtDetailsQuantity.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.Euro
        Me.txtDetailsQuantity.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtDetailsQuantity.Size = New System.Drawing.Size(54, 21)
        Me.txtDetailsQuantity.TabIndex = 2
        Me.txtDetailsQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDetailsQuantity.Value = "1"
        Me.txtDetailsQuantity.ValueOnError = "0"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(343, 379)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Quantità:"
        '
        'btnDetailsAdd
        '
        Me.btnDetailsAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDetailsAdd.BackgroundImage = CType(resources.GetObject("btnDetailsAdd.BackgroundImage"), System.Drawing.Image)
        Me.btnDetailsAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDetailsAdd.ForeColor = System.Drawing.Color.White
        Me.btnDetailsAdd.Image = My.Resources.Resources.Add
        Me.btnDetailsAdd.Location = New System.Drawing.Point(459, 374)
        Me.btnDetailsAdd.Name = "btnDetailsAdd"
        Me.btnDetailsAdd.Size = New System.Drawing.Size(123, 23)
        Me.btnDetailsAdd.TabIndex = 3
        Me.btnDetailsAdd.Text = "Inserisci dettaglio"
        Me.btnDetailsAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDetailsAdd.UseVisualStyleBackColor = True
        '
        'cmbDetailsCode
        '
        Me.cmbDetailsCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDetailsCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDetailsCode.FormattingEnabled = True
        Me.cmbDetailsCode.Location = New System.Drawing.Point(54, 376)
        Me.cmbDetailsCode.Name = "cmbDetailsCode"
        Me.cmbDetailsCode.Size = New System.Drawing.Size(283, 21)
        Me.cmbDetailsCode.TabIndex = 1
        '
        'lvDetails
        '
        Me.lvDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvDetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Codice, Me.Descrizione, Me.Quantità, Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvDetails.ContextMenuStrip = Me.lvDetailsContextMenu
        Me.lvDetails.FullRowSelect = True
        Me.lvDetails.GridLines = True
        Me.lvDetails.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvDetails.Location = New System.Drawing.Point(8, 6)
        Me.lvDetails.Name = "lvDetails"
        Me.lvDetails.Size = New System.Drawing.Size(574, 362)
        Me.lvDetails.SmallImageList = Me.imgTab
        Me.lvDetails.TabIndex = 0
        Me.lvDetails.UseCompatibleStateImageBehavior = False
        Me.lvDetails.View = System.Windows.Forms.View.Details
        '
        'Codice
        '
        Me.Codice.Text = "Codice"
        Me.Codice.Width = 131
        '
        'Descrizione
        '
        Me.Descrizione.Text = "Descrizione"
        Me.Descrizione.Width = 206
        '
        'Quantità
        '
        Me.Quantità.Text = "Q.tà"
        Me.Quantità.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Prezzo €"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Totale €"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 74
        '
        'lvDetailsContextMenu
        '
        Me.lvDetailsContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDetailsDelete})
        Me.lvDetailsContextMenu.Name = "lvDetailsContextMenu"
        Me.lvDetailsContextMenu.Size = New System.Drawing.Size(114, 26)
        '
        'btnDetailsDelete
        '
        Me.btnDetailsDelete.Image = My.Resources.Resources.delete
        Me.btnDetailsDelete.Name = "btnDetailsDelete"
        Me.btnDetailsDelete.Size = New System.Drawing.Size(113, 22)
        Me.btnDetailsDelete.Text = "Elimina"
        '
        'imgTab
        '
        Me.imgTab.ImageStream = CType(resources.GetObject("imgTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTab.TransparentColor = System.Drawing.Color.Transparent
        Me.imgTab.Images.SetKeyName(0, "Edit.png")
        Me.imgTab.Images.SetKeyName(1, "misc2.png")
        Me.imgTab.Images.SetKeyName(2, "objects.png")
        Me.imgTab.Images.SetKeyName(3, "history.png")
        Me.imgTab.Images.SetKeyName(4, "user.png")
        Me.imgTab.Images.SetKeyName(5, "file.png")
        '
        'TabPageSupplier
        '
        Me.TabPageSupplier.Controls.Add(Me.cmbSupplier)
        Me.TabPageSupplier.Controls.Add(Me.txtSupplierPrice)
        Me.TabPageSupplier.Controls.Add(Me.Label12)
        Me.TabPageSupplier.Controls.Add(Me.btnSupplierAdd)
        Me.TabPageSupplier.Controls.Add(Me.lvSupplier)
        Me.TabPageSupplier.ImageIndex = 4
        Me.TabPageSupplier.Location = New System.Drawing.Point(4, 23)
        Me.TabPageSupplier.Name = "TabPageSupplier"
        Me.TabPageSupplier.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSupplier.Size = New System.Drawing.Size(590, 408)
        Me.TabPageSupplier.TabIndex = 5
        Me.TabPageSupplier.Text = "Fornitori"
        Me.TabPageSupplier.UseVisualStyleBackColor = True
        '
        'cmbSupplier
        '
        Me.cmbSupplier.BtnPadding = New System.Windows.Forms.Padding(0)
        Me.cmbSupplier.BtnText = "Fornitore:"
        Me.cmbSupplier.BtnTextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmbSupplier.BtnWidth = 60
        Me.cmbSupplier.Location = New System.Drawing.Point(8, 377)
        Me.cmbSupplier.Name = "cmbSupplier"
        Me.cmbSupplier.SelectedName = ""
        Me.cmbSupplier.SelectedValue = Nothing
        Me.cmbSupplier.Size = New System.Drawing.Size(307, 21)
        Me.cmbSupplier.TabIndex = 1
        '
        'txtSupplierPrice
        '
        Me.txtSupplierPrice.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtSupplierPrice.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtSupplierPrice.Caption = ""
        Me.txtSupplierPrice.ControlBackColor = System.Drawing.SystemColors.Window
        Me.txtSupplierPrice.ControlForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSupplierPrice.DateFormat = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtSupplierPrice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtSupplierPrice.Format = xPlanToolkit.Drawing.Format.Common.Value.[Decimal]
        Me.txtSupplierPrice.ListValueEmpty = "[Seleziona]"
        Me.txtSupplierPrice.Location = New System.Drawing.Point(390, 377)
        Me.txtSupplierPrice.MaxLenght = 32767
        Me.txtSupplierPrice.Multiline = False
        Me.txtSupplierPrice.Name = "txtSupplierPrice"
        Me.txtSupplierPrice.NumDigitAfterDecimal = CType(2, Short)
        Me.txtSupplierPrice.NumericFormat = xPlanToolkit.Drawing.Format.Common.Numeric.Euro
        Me.txtSupplierPrice.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtSupplierPrice.Size = New System.Drawing.Size(63, 20)
        Me.txtSupplierPrice.TabIndex = 3
        Me.txtSupplierPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSupplierPrice.Value = "0,00"
        Me.txtSupplierPrice.ValueOnError = "0"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(333, 379)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Prezzo €:"
        '
        'btnSupplierAdd
        '
        Me.btnSupplierAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSupplierAdd.BackgroundImage = CType(resources.GetObject("btnSupplierAdd.BackgroundImage"), System.Drawing.Image)
        Me.btnSupplierAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSupplierAdd.ForeColor = System.Drawing.Color.White
        Me.btnSupplierAdd.Image = My.Resources.Resources.Add
        Me.btnSupplierAdd.Location = New System.Drawing.Point(459, 374)
        Me.btnSupplierAdd.Name = "btnSupplierAdd"
        Me.btnSupplierAdd.Size = New System.Drawing.Size(123, 24)
        Me.btnSupplierAdd.TabIndex = 4
        Me.btnSupplierAdd.Text = "Inserisci fornitore"
        Me.btnSupplierAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSupplierAdd.UseVisualStyleBackColor = True
        '
        'lvSupplier
        '
        Me.lvSupplier.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSupplier.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvSupplier.ContextMenuStrip = Me.lvSupplierContextMenu
        Me.lvSupplier.FullRowSelect = True
        Me.lvSupplier.GridLines = True
        Me.lvSupplier.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvSupplier.Location = New System.Drawing.Point(8, 6)
        Me.lvSupplier.Name = "lvSupplier"
        Me.lvSupplier.Size = New System.Drawing.Size(574, 362)
        Me.lvSupplier.SmallImageList = Me.imgTab
        Me.lvSupplier.TabIndex = 0
        Me.lvSupplier.UseCompatibleStateImageBehavior = False
        Me.lvSupplier.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Nome"
        Me.ColumnHeader3.Width = 470
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Prezzo €"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 71
        '
        'lvSupplierContextMenu
        '
        Me.lvSupplierContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSupplierDelete})
        Me.lvSupplierContextMenu.Name = "lvDetailsContextMenu"
        Me.lvSupplierContextMenu.Size = New System.Drawing.Size(114, 26)
        '
        'btnSupplierDelete
        '
        Me.btnSupplierDelete.Image = My.Resources.Resources.delete
        Me.btnSupplierDelete.Name = "btnSupplierDelete"
        Me.btnSupplierDelete.Size = New System.Drawing.Size(113, 22)
        Me.btnSupplierDelete.Text = "Elimina"
        '
        'TabPageFeature
        '
        Me.TabPageFeature.Controls.Add(Me.GV_Feature)
        Me.TabPageFeature.ImageIndex = 2
        Me.TabPageFeature.Location = New System.Drawing.Point(4, 23)
        Me.TabPageFeature.Name = "TabPageFeature"
        Me.TabPageFeature.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageFeature.Size = New System.Drawing.Size(590, 408)
        Me.TabPageFeature.TabIndex = 3
        Me.TabPageFeature.Text = "Caratteristiche"
        Me.TabPageFeature.UseVisualStyleBackColor = True
        '
        'GV_Feature
        '
        Me.GV_Feature.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GV_Feature.Features = Nothing
        Me.GV_Feature.ItemChecked = False
        Me.GV_Feature.Location = New System.Drawing.Point(3, 3)
        Me.GV_Feature.Name = "GV_Feature"
        Me.GV_Feature.Size = New System.Drawing.Size(584, 402)
        Me.GV_Feature.TabIndex = 6
        '
        'TabPageHistory
        '
        Me.TabPageHistory.Controls.Add(Me.DGW)
        Me.TabPageHistory.ImageIndex = 3
        Me.TabPageHistory.Location = New System.Drawing.Point(4, 23)
        Me.TabPageHistory.Name = "TabPageHistory"
        Me.TabPageHistory.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageHistory.Size = New System.Drawing.Size(590, 408)
        Me.TabPageHistory.TabIndex = 2
        Me.TabPageHistory.Text = "Cronologia"
        Me.TabPageHistory.UseVisualStyleBackColor = True
        '
        'DGW
        '
        Me.DGW.AllowUserToAddRows = False
        Me.DGW.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DGW.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGW.AutoGenerateColumns = False
        Me.DGW.BackgroundColor = System.Drawing.Color.White
        Me.DGW.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.History_Action, Me.History_User, Me.HistoryDate, Me.CodeDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn, Me.UnitDataGridViewTextBoxColumn, Me.QuantityDataGridViewTextBoxColumn, Me.StockMinimalDataGridViewTextBoxColumn, Me.StockMaximalDataGridViewTextBoxColumn, Me.PriceDataGridViewTextBoxColumn, Me.IsAssembledDataGridViewCheckBoxColumn, Me.IsTrashedDataGridViewCheckBoxColumn})
        Me.DGW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DGW.DataSource = Me.BindingSource
        Me.DGW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGW.GridColor = System.Drawing.SystemColors.Control
        Me.DGW.Location = New System.Drawing.Point(3, 3)
        Me.DGW.MultiSelect = False
        Me.DGW.Name = "DGW"
        Me.DGW.ReadOnly = True
        Me.DGW.RowHeadersVisible = False
        Me.DGW.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW.ShowCellErrors = False
        Me.DGW.ShowCellToolTips = False
        Me.DGW.ShowEditingIcon = False
        Me.DGW.ShowRowErrors = False
        Me.DGW.Size = New System.Drawing.Size(584, 402)
        Me.DGW.TabIndex = 1
        '
        'History_Action
        '
        Me.History_Action.DataPropertyName = "HistoryAction"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.History_Action.DefaultCellStyle = DataGridViewCellStyle2
        Me.History_Action.HeaderText = "Azione"
        Me.History_Action.Name = "History_Action"
        Me.History_Action.ReadOnly = True
        '
        'History_User
        '
        Me.History_User.DataPropertyName = "HistoryUser"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.History_User.DefaultCellStyle = DataGridViewCellStyle3
        Me.History_User.HeaderText = "Utente"
        Me.History_User.Name = "History_User"
        Me.History_User.ReadOnly = True
        '
        'HistoryDate
        '
        Me.HistoryDate.DataPropertyName = "HistoryDate"
        Me.HistoryDate.HeaderText = "Data"
        Me.HistoryDate.Name = "HistoryDate"
        Me.HistoryDate.ReadOnly = True
        '
        'CodeDataGridViewTextBoxColumn
        '
        Me.CodeDataGridViewTextBoxColumn.DataPropertyName = "Code"
        Me.CodeDataGridViewTextBoxColumn.HeaderText = "Codice"
        Me.CodeDataGridViewTextBoxColumn.Name = "CodeDataGridViewTextBoxColumn"
        Me.CodeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        Me.DescriptionDataGridViewTextBoxColumn.HeaderText = "Descrizione"
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        Me.DescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.DescriptionDataGridViewTextBoxColumn.Width = 200
        '
        'UnitDataGridViewTextBoxColumn
        '
        Me.UnitDataGridViewTextBoxColumn.DataPropertyName = "Unit"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.UnitDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.UnitDataGridViewTextBoxColumn.HeaderText = "Unità"
        Me.UnitDataGridViewTextBoxColumn.Name = "UnitDataGridViewTextBoxColumn"
        Me.UnitDataGridViewTextBoxColumn.ReadOnly = True
        Me.UnitDataGridViewTextBoxColumn.Width = 50
        '
        'QuantityDataGridViewTextBoxColumn
        '
        Me.QuantityDataGridViewTextBoxColumn.DataPropertyName = "Quantity"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.QuantityDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.QuantityDataGridViewTextBoxColumn.HeaderText = "Q.tà"
        Me.QuantityDataGridViewTextBoxColumn.Name = "QuantityDataGridViewTextBoxColumn"
        Me.QuantityDataGridViewTextBoxColumn.ReadOnly = True
        Me.QuantityDataGridViewTextBoxColumn.Width = 70
        '
        'StockMinimalDataGridViewTextBoxColumn
        '
        Me.StockMinimalDataGridViewTextBoxColumn.DataPropertyName = "StockMinimal"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.StockMinimalDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.StockMinimalDataGridViewTextBoxColumn.HeaderText = "Scorta min."
        Me.StockMinimalDataGridViewTextBoxColumn.Name = "StockMinimalDataGridViewTextBoxColumn"
        Me.StockMinimalDataGridViewTextBoxColumn.ReadOnly = True
        Me.StockMinimalDataGridViewTextBoxColumn.Width = 90
        '
        'StockMaximalDataGridViewTextBoxColumn
        '
        Me.StockMaximalDataGridViewTextBoxColumn.DataPropertyName = "StockMaximal"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.StockMaximalDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.StockMaximalDataGridViewTextBoxColumn.HeaderText = "Scorta max."
        Me.StockMaximalDataGridViewTextBoxColumn.Name = "StockMaximalDataGridViewTextBoxColumn"
        Me.StockMaximalDataGridViewTextBoxColumn.ReadOnly = True
        Me.StockMaximalDataGridViewTextBoxColumn.Width = 90
        '
        'PriceDataGridViewTextBoxColumn
        '
        Me.PriceDataGridViewTextBoxColumn.DataPropertyName = "Price"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.PriceDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.PriceDataGridViewTextBoxColumn.HeaderText = "Prezzo €"
        Me.PriceDataGridViewTextBoxColumn.Name = "PriceDataGridViewTextBoxColumn"
        Me.PriceDataGridViewTextBoxColumn.ReadOnly = True
        '
        'IsAssembledDataGridViewCheckBoxColumn
        '
        Me.IsAssembledDataGridViewCheckBoxColumn.DataPropertyName = "IsAssembled"
        Me.IsAssembledDataGridViewCheckBoxColumn.HeaderText = "Ass."
        Me.IsAssembledDataGridViewCheckBoxColumn.Name = "IsAssembledDataGridViewCheckBoxColumn"
        Me.IsAssembledDataGridViewCheckBoxColumn.ReadOnly = True
        Me.IsAssembledDataGridViewCheckBoxColumn.Width = 30
        '
        'IsTrashedDataGridViewCheckBoxColumn
        '
        Me.IsTrashedDataGridViewCheckBoxColumn.DataPropertyName = "IsTrashed"
        Me.IsTrashedDataGridViewCheckBoxColumn.HeaderText = "IsTrashed"
        Me.IsTrashedDataGridViewCheckBoxColumn.Name = "IsTrashedDataGridViewCheckBoxColumn"
        Me.IsTrashedDataGridViewCheckBoxColumn.ReadOnly = True
        Me.IsTrashedDataGridViewCheckBoxColumn.Visible = False
        '
        'BindingSource
        '
        Me.BindingSource.DataMember = "Entity_History"
        Me.BindingSource.DataSource = GetType(ProductLibrary.Data.Product)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.ForeColor = System.Drawing.Color.White
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(598, 25)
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
        Me.btnSave.Text = "Salva"
        '
        'frmEntity_Single
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(598, 460)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmEntity_Single"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "-"
        Me.TabControl.ResumeLayout(False)
        Me.TabPageData.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.pnlQuantity.ResumeLayout(False)
        Me.pnlQuantity.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPageDetails.ResumeLayout(False)
        Me.TabPageDetails.PerformLayout()
        Me.lvDetailsContextMenu.ResumeLayout(False)
        Me.TabPageSupplier.ResumeLayout(False)
        Me.TabPageSupplier.PerformLayout()
        Me.lvSupplierContextMenu.ResumeLayout(False)
        Me.TabPageFeature.ResumeLayout(False)
        Me.TabPageHistory.ResumeLayout(False)
        CType(Me.DGW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPageData As System.Windows.Forms.TabPage
    Friend WithEvents TabPageHistory As System.Windows.Forms.TabPage
    Friend WithEvents DGW As System.Windows.Forms.DataGridView
    Friend WithEvents imgTab As System.Windows.Forms.ImageList
    Friend WithEvents BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TabPageFeature As System.Windows.Forms.TabPage
    Friend WithEvents GV_Feature As DataPLAN_SDK.Controls.ControlFeatureGrid
    Friend WithEvents NameCompleteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateBirthDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FiscalCodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PIVADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressCompleteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneHomeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneOfficeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneMobileDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneFaxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WebDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiverNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiverAddressDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents txtUnit As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents txtDescription As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkIsAssembled As System.Windows.Forms.CheckBox
    Friend WithEvents pnlQuantity As System.Windows.Forms.Panel
    Friend WithEvents txtStockMaximal As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtStockMinimal As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtQuantity As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents TabPageDetails As System.Windows.Forms.TabPage
    Friend WithEvents lvDetails As System.Windows.Forms.ListView
    Friend WithEvents Codice As System.Windows.Forms.ColumnHeader
    Friend WithEvents Descrizione As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Quantità As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDetails As System.Windows.Forms.LinkLabel
    Friend WithEvents txtDetailsQuantity As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnDetailsAdd As DataPLAN_SDK.Controls.Button
    Friend WithEvents cmbDetailsCode As System.Windows.Forms.ComboBox
    Friend WithEvents lvDetailsContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnDetailsDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbIVA As xPlanToolkit.Windows.Form.ComboBox
    Friend WithEvents IdSupplierDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPageSupplier As System.Windows.Forms.TabPage
    Friend WithEvents lvSupplier As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnSupplierAdd As DataPLAN_SDK.Controls.Button
    Friend WithEvents lvSupplierContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnSupplierDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtSupplierPrice As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents History_Action As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents History_User As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HistoryDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockMinimalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StockMaximalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PriceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsAssembledDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IsTrashedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ToolStrip1 As DataPLAN_SDK.Controls.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbSupplier As PeopleSupplierLibrary.Controls.ComboPeople
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtProductNote As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtQuantityForPriceByQuantity As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents txtPriceByQuantity As xPlanToolkit.Windows.Form.MultiBox
    Friend WithEvents Label14 As System.Windows.Forms.Label

End Class
End Namespace
