' Wraps a combo box and a link label into a picker for entity rows loaded through
' ProductLibrary.Rules.Entity.GetList. The constructor fills the combo once, and ReQuery or a
' confirmed dialog opened from the link fill it again through cmb_Fill, which binds a fresh table
' each time. Selection is read from the combo's bound values and set through the toolkit's
' FindByValue and FindByText helpers. Index changes of the inner combo are passed on through the
' control's own SelectedIndexChanged event. The optional blank row is kept in m_InsertRowEmpty and
' applied on each fill.
#Region " Imports "

Imports System.Windows.Forms
Imports xPlanToolkit.Common.DataTable

#End Region

Namespace Controls

    Public Class ComboProduct

#Region " Fields "

        ' Indica se è previsto l'inserimento di una riga vuota in cima all'elenco
        Private m_InsertRowEmpty As Boolean = False

#End Region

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
        ''' Gives the Id of the selected row, because cmb_Fill binds ValueMember to the Id column.
        ''' </summary>
        Public Property SelectedValue() As Object
            Get
                Return Me.cmb.SelectedValue
            End Get
            Set(ByVal value As Object)
                ' The value is turned into text with CStr before the toolkit looks it up among the
                ' combo items.
                xPlanToolkit.Windows.ControlUtility.ComboBox.FindByValue(Me.cmb, CStr(value))
            End Set
        End Property

        ''' <summary>
        ''' Reads the selected row's field named by the caption of a new CategoryDataTable's
        ''' description column; with no selection it returns an empty string without indexing the
        ''' item.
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
        ''' The Btn properties pass straight through to the link label, so a host form can size,
        ''' pad, align and label it.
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

        ''' <summary>
        ''' Imposta/restituisce se è previsto l'inserimento di una riga vuota
        ''' </summary>
        Public Property InsertRowEmpty() As Boolean
            Get
                Return m_InsertRowEmpty
            End Get
            Set(ByVal Value As Boolean)
                ' Storing the flag first means later fills from ReQuery or the dialog also add the
                ' blank row.
                m_InsertRowEmpty = Value
                Dim dt As ProductLibrary.Data.Product.EntityDataTable
                ' Before the first successful fill there is no data source, so only the flag is
                ' kept; setting False stores the flag but leaves any blank row already in the
                ' bound table.
                If Not IsNothing(Me.cmb.DataSource) Then
                    dt = CType(Me.cmb.DataSource, ProductLibrary.Data.Product.EntityDataTable)
                    If m_InsertRowEmpty Then
                        ' The blank row goes into the table the combo is already bound to, using
                        ' its Id and Description column names.
                        Utility.InsertRowEmpty(dt, _
                                               dt.IdColumn.Caption, _
                                               dt.DescriptionColumn.Caption)
                    End If
                End If
            End Set
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Loads the entities GetList returns for a new, unset SearchFilter, optionally adds the
        ''' blank row, then binds the table, replacing whatever was bound before.
        ''' </summary>
        Private Sub cmb_Fill()
            ' Any exception during the load is caught and dropped, so a failure in GetList leaves
            ' the combo as it was and shows no message.
            Try
                ' cmb is created by InitializeComponent, which the constructor runs before this
                ' method.
                If Not IsNothing(Me.cmb) Then
                    Dim dt As ProductLibrary.Data.Product.EntityDataTable = ProductLibrary.Rules.Entity.GetList(New ProductLibrary.Rules.Entity.SearchFilter(), Nothing)
                    If m_InsertRowEmpty Then
                        Utility.InsertRowEmpty(dt, _
                                               dt.IdColumn.Caption, _
                                               dt.DescriptionColumn.Caption)
                    End If
                    ' DisplayMember and ValueMember are set before DataSource so the new binding
                    ' uses these columns from the start.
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
                Dim frm As New Forms.Entity.frmEntity
                frm.DoubleClickModify = False
                frm.StartPosition = FormStartPosition.CenterScreen
                ' Only an OK result reloads the list and then selects the row with the Id the form
                ' reports.
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    cmb_Fill()
                    xPlanToolkit.Windows.ControlUtility.ComboBox.FindByValue(Me.cmb, CStr(frm.Id))
                End If
                ' The form is disposed after either dialog result; an exception raised earlier
                ' skips this and is shown by the toolkit message dialog instead.
                frm.Dispose()
                frm = Nothing
            Catch ex As Exception
                xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
            End Try

        End Sub

        ''' <summary>
        ''' Lets a host reload the list on demand through the same fill used by the constructor.
        ''' </summary>
        Public Sub ReQuery()
            cmb_Fill()
        End Sub

#End Region

    End Class

End Namespace
