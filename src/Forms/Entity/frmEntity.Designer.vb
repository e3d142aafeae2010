Namespace Forms.Entity
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEntity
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolStrip1 = New DataPLAN_SDK.Controls.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.btnModify = New System.Windows.Forms.ToolStripButton()
        Me.btnTrash = New System.Windows.Forms.ToolStripButton()
        Me.btnPrint = New System.Windows.Forms.ToolStripButton()
        Me.btnStock = New System.Windows.Forms.ToolStripButton()
        Me.btnPhoto = New System.Windows.Forms.ToolStripButton()
        Me.btnSheet = New System.Windows.Forms.ToolStripButton()
        Me.btnClient = New System.Windows.Forms.ToolStripButton()
        Me.btnLoad = New System.Windows.Forms.ToolStripButton()
        Me.btnUnLoad = New System.Windows.Forms.ToolStripButton()
        Me.btnOK = New System.Windows.Forms.ToolStripButton()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.lvImage = New System.Windows.Forms.ImageList(Me.components)
        Me.frmSearch = New frmEntity.SearchPanel()
        Me.StatusStrip = New DataPLAN_SDK.Controls.StatusStrip()
        Me.lblCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnModify, Me.btnTrash, Me.btnPrint, Me.btnStock, Me.btnPhoto, Me.btnSheet, Me.btnClient, Me.btnLoad, Me.btnUnLoad, Me.btnOK})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(984, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'btnNew
        '
        Me.btnNew.Image = Global.ProductLibrary.My.Resources.Resources.Add
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "Nuovo"
        '
        'btnModify
        '
        Me.btnModify.Image = Global.ProductLibrary.My.Resources.Resources.Edit
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Text = "Modifica"
        '
        'btnTrash
        '
        Me.btnTrash.Image = Global.ProductLibrary.My.Resources.Resources.trash__empty_
        Me.btnTrash.Name = "btnTrash"
        Me.btnTrash.Text = "Cestina"
        '
        'btnPrint
        '
        Me.btnPrint.Image = Global.ProductLibrary.My.Resources.Resources.print_preview
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Text = "Stampa"
        '
        'btnStock
        '
        Me.btnStock.CheckOnClick = True
        Me.btnStock.Image = Global.ProductLibrary.My.Resources.Resources.misc4
        Me.btnStock.Name = "btnStock"
        Me.btnStock.Text = "Sotto scorta"
        Me.btnStock.ToolTipText = "Prodotti sotto la scorta minima"
        '
        'btnPhoto
        '
        Me.btnPhoto.Image = Global.ProductLibrary.My.Resources.Resources.objects
        Me.btnPhoto.Name = "btnPhoto"
        Me.btnPhoto.Text = "Foto"
        Me.btnPhoto.ToolTipText = "Allega la foto del prodotto"
        '
        'btnSheet
        '
        Me.btnSheet.Image = Global.ProductLibrary.My.Resources.Resources.Document
        Me.btnSheet.Name = "btnSheet"
        Me.btnSheet.Text = "Scheda"
        Me.btnSheet.ToolTipText = "Allega la scheda tecnica del prodotto"
        '
        'btnClient
        '
        Me.btnClient.Image = Global.ProductLibrary.My.Resources.Resources.miscUser
        Me.btnClient.Name = "btnClient"
        Me.btnClient.Text = "Listino clienti"
        '
        'btnLoad
        '
        Me.btnLoad.Image = Global.ProductLibrary.My.Resources.Resources.misc2_add
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Text = "Carico"
        '
        'btnUnLoad
        '
        Me.btnUnLoad.Image = Global.ProductLibrary.My.Resources.Resources.misc2_remove
        Me.btnUnLoad.Name = "btnUnLoad"
        Me.btnUnLoad.Text = "Scarico"
        '
        'btnOK
        '
        Me.btnOK.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnOK.Image = Global.ProductLibrary.My.Resources.Resources.OK
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Text = "Seleziona"
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.SmallImageList = Me.lvImage
        Me.lv.TabIndex = 2
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1..7
        '
        Me.ColumnHeader1.Text = "Codice"
        Me.ColumnHeader1.Width = 110
        Me.ColumnHeader2.Text = "Descrizione"
        Me.ColumnHeader2.Width = 240
        Me.ColumnHeader3.Text = "Quantità"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Text = "Scorta min."
        Me.ColumnHeader4.Width = 75
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Text = "Prezzo"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 80
        Me.ColumnHeader6.Text = "IVA"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 40
        Me.ColumnHeader7.Text = "Assemblato"
        Me.ColumnHeader7.Width = 75
        '
        'lvImage
        '
        Me.lvImage.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.lvImage.ImageSize = New System.Drawing.Size(16, 16)
        Me.lvImage.Images.Add(Global.ProductLibrary.My.Resources.Resources.misc2)
        Me.lvImage.Images.Add(Global.ProductLibrary.My.Resources.Resources.box)
        '
        'frmSearch
        '
        Me.frmSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.frmSearch.Name = "frmSearch"
        Me.frmSearch.Width = 240
        Me.frmSearch.TabIndex = 1
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblCount})
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 3
        '
        'lblCount
        '
        Me.lblCount.Image = Global.ProductLibrary.My.Resources.Resources.misc2
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Text = "Prodotti: 0"
        '
        'frmEntity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.frmSearch)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = Global.ProductLibrary.My.Resources.Resources.product_icon
        Me.KeyPreview = True
        Me.Name = "frmEntity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Magazzino"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As DataPLAN_SDK.Controls.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModify As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTrash As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnStock As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPhoto As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSheet As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClient As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvImage As System.Windows.Forms.ImageList
    Friend WithEvents frmSearch As frmEntity.SearchPanel
    Friend WithEvents StatusStrip As DataPLAN_SDK.Controls.StatusStrip
    Friend WithEvents lblCount As System.Windows.Forms.ToolStripStatusLabel
End Class
End Namespace
