' Shows the seven schedule print styles as tree nodes and records the user's choice for the code
' that opened the dialog. On load the tree is filled and its first node is selected. The selection
' handler turns the chosen node's key back into a SchedulePrintStyle and enables Edit and Reset
' only while something is selected. Edit only sets a flag that the caller reads afterwards through
' WasEditRequested together with SelectedPrintStyle. Reset asks for confirmation, then removes
' that style's saved settings through Utilities.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinSchedule

Public Class DefinePrintStylesDialog
	Inherits Form

	#Region "Constructor"

	Public Sub New(ByVal printDocument As UltraSchedulePrintDocument)
		MyBase.New()

		' This call is required by the Win Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		Me.printDocument = printDocument
	End Sub 'New
	#End Region 'Constructor

	#Region "Methods"

	Private Sub DefinePrintStylesDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		' Cleared on every load so that a reused dialog does not report an Edit click from an
		' earlier showing.
		Me._wasEditRequested = False

		' The node key is the enum member's name, so AfterSelect can parse it back with
		' Enum.Parse, while the text is the localized caption. The Image numbers are indexes into
		' the tree's image list.
		Dim nodeDailyStyle As UltraTreeNode = Me.trePrintStyles.Nodes.Add(SchedulePrintStyle.DailyStyle.ToString(), My.Resources.DailyStyle)
		nodeDailyStyle.Override.NodeAppearance.Image = 1

		Dim nodeWeeklyStyle As UltraTreeNode = Me.trePrintStyles.Nodes.Add(SchedulePrintStyle.WeeklyStyle.ToString(), My.Resources.WeeklyStyle)
		nodeWeeklyStyle.Override.NodeAppearance.Image = 7

		Dim nodeMonthlyStyle As UltraTreeNode = Me.trePrintStyles.Nodes.Add(SchedulePrintStyle.MonthlyStyle.ToString(), My.Resources.MonthlyStyle)
		nodeMonthlyStyle.Override.NodeAppearance.Image = 4

		Dim nodeYearlyStyle As UltraTreeNode = Me.trePrintStyles.Nodes.Add(SchedulePrintStyle.YearlyStyle.ToString(), My.Resources.YearlyStyle)
		nodeYearlyStyle.Override.NodeAppearance.Image = 9

		Dim nodeTrifoldStyle As UltraTreeNode = Me.trePrintStyles.Nodes.Add(SchedulePrintStyle.TrifoldStyle.ToString(), My.Resources.TrifoldStyle)
		nodeTrifoldStyle.Override.NodeAppearance.Image = 6

		Dim nodeCalendarDetailsStyle As UltraTreeNode = Me.trePrintStyles.Nodes.Add(SchedulePrintStyle.CalendarDetailsStyle.ToString(), My.Resources.CalendarDetailsStyle)
		nodeCalendarDetailsStyle.Override.NodeAppearance.Image = 0

		Dim nodeMemoStyle As UltraTreeNode = Me.trePrintStyles.Nodes.Add(SchedulePrintStyle.MemoStyle.ToString(), My.Resources.MemoStyle)
		nodeMemoStyle.Override.NodeAppearance.Image = 3

		' Starts with the first style, Daily, selected so the buttons have a target when the
		' dialog opens.
		Me.trePrintStyles.Nodes(0).Selected = True
	End Sub 'DefinePrintStylesDialog_Load

	''' <summary>
	''' Holds enum value 0 until a node has been selected.
	''' </summary>
	Private _selectedPrintStyle As SchedulePrintStyle = CType(0, SchedulePrintStyle)

	Private _wasEditRequested As Boolean = False
	Private printDocument As UltraSchedulePrintDocument

	#End Region 'Methods

	#Region "Properties"

	Public ReadOnly Property SelectedPrintStyle() As SchedulePrintStyle
		Get
			Return _selectedPrintStyle
		End Get
	End Property

	Public ReadOnly Property WasEditRequested() As Boolean
		Get
			Return _wasEditRequested
		End Get
	End Property

	#End Region 'Properties

	#Region "Events"

	Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
		_wasEditRequested = True
	End Sub 'btnEdit_Click

	Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReset.Click
		' This reads the first selected node without checking. It relies on Reset being enabled
		' only while a selection exists.
		Dim caption As String = Me.trePrintStyles.SelectedNodes(0).Text

		If MessageBox.Show(Me, String.Format(My.Resources.ResetMessage, caption), My.Resources.ResetTitle, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.OK Then
			' Saved settings are deleted only when the user confirms with OK; Cancel leaves them
			' in place.
			Utilities.DeleteSavedPrintStyleSettings(_selectedPrintStyle)
		End If
	End Sub 'btnReset_Click

	Private Sub trePrintStyles_AfterSelect(ByVal sender As Object, ByVal e As SelectEventArgs) Handles trePrintStyles.AfterSelect
		' When the selection becomes empty, both buttons are disabled and _selectedPrintStyle
		' keeps its previous value.
		Me.btnReset.Enabled = e.NewSelections.Count > 0
		Me.btnEdit.Enabled = Me.btnReset.Enabled
		If Me.btnEdit.Enabled Then
			' For example, the key "WeeklyStyle" parses to SchedulePrintStyle.WeeklyStyle.
			Me._selectedPrintStyle = CType([Enum].Parse(GetType(SchedulePrintStyle), Me.trePrintStyles.SelectedNodes(0).Key), SchedulePrintStyle)
		End If
	End Sub 'trePrintStyles_AfterSelect

	#End Region 'Events
End Class 'DefinePrintStylesDialog
