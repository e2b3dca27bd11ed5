' Edits one grid column's summary in a modal dialog that applies each choice live and undoes it
' unless OK is pressed. ShowMe reuses the column's existing summary or adds a Sum summary, noting
' which case held along with the original type and position. Combo selections write straight to
' that summary. When the dialog closes without acceptance, FormClosing removes an added summary or
' restores an existing one.
Imports Infragistics.Win

Namespace SamplesExplorer
Public Class frmAddSummaryColumn

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Public m_Column As UltraWinGrid.UltraGridColumn = Nothing
	Public m_Grid As UltraWinGrid.UltraGrid = Nothing
	Public m_Summary As UltraWinGrid.SummarySettings = Nothing
	Public m_OriginalType As UltraWinGrid.SummaryType
	Public m_OriginalPosition As UltraWinGrid.SummaryPosition
	''' <summary>
	''' True when ShowMe created the summary itself, so a cancel must remove it rather than restore
	''' the old values.
	''' </summary>
	Public m_bAdd As Boolean = True
	''' <summary>
	''' Set only by OK; FormClosing keeps the edits when it is true.
	''' </summary>
	Private m_bAccepted As Boolean = False

	Public Sub ShowMe(ByVal column As UltraWinGrid.UltraGridColumn)
		' With no column, or a column whose layout has no grid, the dialog is never shown.
		If column Is Nothing Then
			Return
		End If
		Me.m_Column = column
		Me.m_Grid = m_Column.Layout.Grid
		If m_Grid Is Nothing Then
			Return
		End If

		Me.cboSummaryType.Items.Clear()
		Dim a As System.Array = System.Enum.GetValues(GetType(UltraWinGrid.SummaryType))
		Dim i As Long
		For i = 0 To a.Length - 1
			cboSummaryType.Items.Add(a.GetValue(i))
		Next i

		Me.cboSummaryPosition.Items.Clear()
		Dim b As System.Array = System.Enum.GetValues(GetType(UltraWinGrid.SummaryPosition))
		For i = 0 To b.Length - 1
			cboSummaryPosition.Items.Add(b.GetValue(i))
		Next i

		' Falls back to the column key when there is no header.
		If (Me.m_Column.Header Is Nothing) = False Then
			Me.lblColumnName.Text = m_Column.Header.Caption
		Else
			Me.lblColumnName.Text = m_Column.Key
		End If

		Dim j As UltraWinGrid.SummarySettings
		Me.m_bAdd = True
		Me.m_bAccepted = False
		' Only the first summary whose source column is this column is edited; any later ones in
		' the band are left untouched.
		For Each j In Me.m_Column.Band.Summaries
			If j.SourceColumn Is Me.m_Column Then
				Me.m_Summary = j
				Me.m_OriginalPosition = m_Summary.SummaryPosition
				Me.m_OriginalType = m_Summary.SummaryType
				cboSummaryPosition.SelectedItem = j.SummaryPosition
				cboSummaryType.SelectedItem = j.SummaryType
				Me.m_bAdd = False
				Exit For
			End If
		Next j
		If m_bAdd = True Then
			' A new summary starts as Sum at UseSummaryPositionColumn, and the combos are set to
			' match.
			Me.m_Summary = Me.m_Column.Band.Summaries.Add(UltraWinGrid.SummaryType.Sum, Me.m_Column, UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
			cboSummaryPosition.SelectedItem = UltraWinGrid.SummaryPosition.UseSummaryPositionColumn
			cboSummaryType.SelectedItem = UltraWinGrid.SummaryType.Sum
		End If
		Me.cmdOK.Enabled = False
		Me.cmdCancel.Enabled = True
		' Places the dialog's top-left corner at the mouse pointer and keeps its size.
		Me.SetBounds(System.Windows.Forms.Cursor.Position.X, System.Windows.Forms.Cursor.Position.Y, Me.Width, Me.Height)
		MyBase.ShowInTaskbar = False
		MyBase.ShowDialog()
	End Sub

	Private Sub frmAddSummaryColumn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub

	Private Sub cboSummaryType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSummaryType.SelectionChangeCommitted
		Me.cmdOK.Enabled = True
		' Writes to the live summary at once, so the grid shows the change before OK is pressed.
		Me.m_Summary.SummaryType = cboSummaryType.SelectedItem
	End Sub

	Private Sub cboSummaryPosition_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSummaryPosition.SelectionChangeCommitted
		Me.cmdOK.Enabled = True
		Me.m_Summary.SummaryPosition = cboSummaryPosition.SelectedItem
	End Sub

	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub frmAddSummaryColumn_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' Accepted edits, or no summary at all, leave the grid as it is.
		If Me.m_bAccepted = True Or Me.m_Summary Is Nothing Then
			Return
		End If
		If Me.m_bAdd = True Then
			Me.m_Column.Band.Summaries.Remove(Me.m_Summary)
		End If

		If Me.m_bAdd = False Then
			Me.m_Summary.SummaryPosition = Me.m_OriginalPosition
			Me.m_Summary.SummaryType = Me.m_OriginalType
		End If
	End Sub

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		Me.m_bAccepted = True
		Me.Close()
	End Sub

End Class
End Namespace
