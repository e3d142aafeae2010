' Builds an options tab page with a two-column table that holds a labelled button for opening the
' category dialog. The constructor sets up the table, then Category fills the next free row, and
' the click handler shows the dialog modally.
Imports System.Windows.Forms
Imports xPlan.Professional.Sdk.Forms
Imports ProductLibrary.Forms
Imports ProductLibrary.Rules.ManagerRule
Imports ProductLibrary.Rules.Setting
Imports ProductLibrary.EntitiesBuilder

Namespace Controls
Public Class TabPageOptions
    Inherits System.Windows.Forms.TabPage

#Region "Declarations"

    Private m_tbl As New TableLayoutPanel 'MOD 15/03/2012 TS-TASK00016796
    Private m_lblCategory As New Label 'ADD 23/05/2013 TS-NONE
    ''' <summary>
    ''' WithEvents lets the Handles clause on the click handler bind to this button.
    ''' </summary>
    Private WithEvents m_btnCategory As New DataPLAN_SDK.Controls.Button 'ADD 23/05/2013 TS-NONE

#End Region

    Public Sub New()

        ' Impostazione
        Me.Text = EntityDescription 'ADD 15/03/2012 TS-TASK00016796
        Me.UseVisualStyleBackColor = True

        ' Impostazione
        Me.AutoScroll = True 'MOD 15/03/2012 TS-TASK00016796

        'INIZIO ADD 15/03/2012 TS-TASK00016796
        m_tbl.Dock = DockStyle.Fill
        m_tbl.ColumnCount = 2
        ' A fixed 150-pixel first column keeps labels aligned, and the default-style second column
        ' holds the button.
        m_tbl.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 150))
        m_tbl.ColumnStyles.Add(New ColumnStyle())
        Me.Controls.Add(m_tbl)
        'FINE ADD 15/03/2012 TS-TASK00016796

        ' Gestione categorie
        Category() 'ADD 23/05/2013 TS-NONE

        'MOD 23/05/2013 TS-NONE
        'ADD 29/04/2013 TS-TASKXXXXX
        m_tbl.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        ' After Category has run, RowCount goes from 1 to 2, adding a 30-pixel row below the
        ' category row.
        m_tbl.RowCount += 1

        'FINE MOD 23/05/2013 TS-NONE
    End Sub

#Region "Category" 'ADD 23/05/2013 TS-TASKXXXXX

    Private Sub Category()

        'MOD 23/05/2013 TS-NONE
        ' GESTIONE CATEGORIE
        m_tbl.RowStyles.Add(New RowStyle(SizeType.Absolute, 30))
        m_lblCategory.Text = "Gestione categorie:"
        m_lblCategory.Dock = DockStyle.Fill
        m_lblCategory.TextAlign = ContentAlignment.MiddleRight
        ' RowCount is used as the target row index, so on a new table (RowCount 0) the label and
        ' button go in row 0, and RowCount is then incremented so later rows follow.
        m_tbl.Controls.Add(m_lblCategory, 0, m_tbl.RowCount)
        m_btnCategory.Anchor = AnchorStyles.Left
        m_btnCategory.Text = "..."
        m_btnCategory.Width = 30
        m_btnCategory.UseVisualStyleBackColor = True
        m_tbl.Controls.Add(m_btnCategory, 1, m_tbl.RowCount)
        m_tbl.RowCount += 1
        'FINE MOD 23/05/2013 TS-NONE

    End Sub

    'MOD 23/05/2013 TS-NONE
    Private Sub m_btnCategory_Click(sender As Object, _
                                    e As System.EventArgs) Handles m_btnCategory.Click

        Dim frmCategory As New Forms.Category.frmCategory
        frmCategory.ShowDialog()
        ' ShowDialog blocks until the form closes, and a modal form is not disposed on close, so
        ' it is disposed here.
        frmCategory.Dispose()
        frmCategory = Nothing
    End Sub
    'MOD 23/05/2013 TS-NONE

#End Region

End Class
End Namespace
