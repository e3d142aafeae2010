' Wraps a combo box and a link label into a picker for product categories loaded through
' ProductLibrary.Rules.Category.GetList. The constructor fills the combo, and ReQuery or a
' confirmed category dialog fill it again through cmb_Fill, which binds a fresh table each time.
' Selection goes through the combo's bound Id values or the toolkit's find helpers. Index changes
' are forwarded through the control's SelectedIndexChanged event. No blank row is ever added here.
#Region " Imports "

Imports System.Windows.Forms

#End Region

Namespace Controls

    Public Class ComboProductCategory

#Region " Events "

        ''' <summary>
        ''' Raised for each index change of the inner combo, carrying its EventArgs but no sender.
        ''' </summary>
        Public Event SelectedIndexChanged(ByVal e As System.EventArgs)

#End Region

#Region " Constructor "

        ''' <summary>
        ''' Costruttore della classe
        ''' </summary>
        Public Sub New()

            ' La chiamata è richiesta da Progettazione Windows Form.
            InitializeComponent()

            ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

            ' Carico i dati
            cmb_Fill()

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Gives the Id of the selected row, since cmb_Fill binds ValueMember to the Id column.
        ''' </summary>
        Public Property SelectedValue() As Object
            Get
                Return Me.cmb.SelectedValue
            End Get
            Set(ByVal value As Object)
                ' The value is converted with CStr before the toolkit searches the items for it.
                xPlanToolkit.Windows.ControlUtility.ComboBox.FindByValue(Me.cmb, CStr(value))
            End Set
        End Property

        ''' <summary>
        ''' Reads the Description field of the selected category row by its column caption, or
        ''' returns an empty string when nothing is selected.
        ''' </summary>
        Public Property SelectedName() As String
            Get
                If Not IsNothing(Me.cmb.SelectedItem) Then
                    Dim oCategoryTable As New ProductLibrary.Data.Product.CategoryDataTable
                    Return CType(Me.cmb.SelectedItem(oCategoryTable.DescriptionColumn.Caption), String)
                Else
                    Return String.Empty
                End If
            End Get
            Set(ByVal value As String)
                xPlanToolkit.Windows.ControlUtility.ComboBox.FindByText(Me.cmb, value)
            End Set
        End Property

        ''' <summary>
        ''' These properties forward to the link label so a host form can size, pad, align and label
        ''' it.
        ''' </summary>
        Public Property BtnWidth() As Integer
            Get
                Return Me.btn.Width()
            End Get
            Set(ByVal value As Integer)
                Me.btn.Width = value
            End Set
        End Property

        Public Property BtnPadding() As Padding
            Get
                Return Me.btn.Padding()
            End Get
            Set(ByVal value As Padding)
                Me.btn.Padding = value
            End Set
        End Property

        Public Property BtnTextAlign() As System.Drawing.ContentAlignment
            Get
                Return Me.btn.TextAlign()
            End Get
            Set(ByVal value As System.Drawing.ContentAlignment)
                Me.btn.TextAlign = value
            End Set
        End Property

        Public Property BtnText() As String
            Get
                Return Me.btn.Text()
            End Get
            Set(ByVal value As String)
                Me.btn.Text = value
            End Set
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Loads the categories from GetList and binds them, replacing the previous data source on
        ''' every call.
        ''' </summary>
        Private Sub cmb_Fill()
            ' Exceptions are caught and ignored, so a failed load leaves the combo unchanged and
            ' silent.
            Try
                If Not IsNothing(Me.cmb) Then
                    Dim dt As ProductLibrary.Data.Product.CategoryDataTable = ProductLibrary.Rules.Category.GetList(Nothing)
                    ' Display and value columns are set before DataSource so binding uses them as
                    ' soon as the table is attached.
                    Me.cmb.DisplayMember = dt.DescriptionColumn.Caption
                    Me.cmb.ValueMember = dt.IdColumn.Caption
                    Me.cmb.DataSource = dt
                End If
            Catch ex As Exception
            End Try
        End Sub

#End Region

#Region " Other "

        Private Sub cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb.SelectedIndexChanged
            RaiseEvent SelectedIndexChanged(e)
        End Sub

        Private Sub btn_LinkClicked(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                    Handles btn.LinkClicked

            Try
                Dim frm As New Forms.Category.frmCategory
                frm.DoubleClickModify = False
                frm.StartPosition = FormStartPosition.CenterScreen
                ' Only an OK result reloads the list and then selects the category whose Id the
                ' form returns.
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    cmb_Fill()
                    xPlanToolkit.Windows.ControlUtility.ComboBox.FindByValue(Me.cmb, CStr(frm.Id))
                End If
                ' Disposal runs after either result; an exception thrown earlier bypasses it and
                ' goes to the toolkit message dialog.
                frm.Dispose()
                frm = Nothing
            Catch ex As Exception
                xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
            End Try

        End Sub

        ''' <summary>
        ''' Public reload that reruns the constructor's fill.
        ''' </summary>
        Public Sub ReQuery()
            cmb_Fill()
        End Sub

#End Region

    End Class

End Namespace
