#Region "Imports"

Imports System.Drawing.Printing
Imports System.IO
Imports System.Resources
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars

#End Region

#Region "Code"

Partial Public Class PrintGanttView
	Inherits System.Windows.Forms.Form

	' Create a resource manager. This is used to access localized content.
	Private ReadOnly _rm As ResourceManager = My.Resources.ResourceManager

	Private _sampleProject As Project


#Region "Constructor"

	Public Sub New()
		InitializeComponent()

		' Load runs after InitializeComponent, so every handler below is already attached when
		' InitializeForm assigns the defaults. Each assignment there then raises its handler and
		' copies the default into the print document.
		AddHandler Load, AddressOf Form1Load

		AddHandler btnPrintPreview.Click, AddressOf btnPrintPreview_Click
		' The handlers for cmbShowLegend, cmbAutoSize, cmbPrintColorStyle and cmbTimelineAutoSize
		' cast the selected enum member with CInt. Each combo's DataSource must stay bound to the
		' enum its target property expects, or the integer lands on a different member.
		AddHandler cmbShowLegend.ValueChanged, AddressOf cmbShowLegend_ValueChanged
		AddHandler editDetailsAreaWidth.ValueChanged, AddressOf editDetailsAreaWidth_ValueChanged
		AddHandler cmbLegendAppearances.ValueChanged, AddressOf cmbLegendAppearances_ValueChanged
		AddHandler cmbAutoSize.ValueChanged, AddressOf cmbAutoSize_ValueChanged
		AddHandler cmbPrintColorStyle.ValueChanged, AddressOf cmbPrintColorStyle_ValueChanged
		AddHandler chkExpandTasksonPrint.CheckedChanged, AddressOf chkExpandTasksonPrint_CheckedChanged
		AddHandler cmbTextCenter.ValueChanged, AddressOf cmbTextCenter_ValueChanged
		AddHandler cmbTextRight.ValueChanged, AddressOf cmbTextRight_ValueChanged
		AddHandler cmbTimelineAutoSize.ValueChanged, AddressOf cmbTimelineAutoSize_ValueChanged
	End Sub

#End Region 'Constructor

#Region "Events"

	Private Sub Form1Load(ByVal sender As Object, ByVal e As System.EventArgs)
		' Load the theme file
		Using reader As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

			' With no theme stream, loading is skipped and the form keeps its default look.
			If reader IsNot Nothing Then
				StyleManager.Load(reader)
			End If
		End Using

		' Set up the UI and Print Document
		InitializeForm()
	End Sub

	Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ultraPrintPreviewDialog1.ShowDialog(Me)
	End Sub

	Private Sub cmbShowLegend_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim combo = CType(sender, UltraComboEditor)
		ultraGanttViewPrintDocument1.LegendSettings.ShowLegend = CInt(combo.Value)
	End Sub

	Private Sub editDetailsAreaWidth_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim edit = CType(sender, UltraNumericEditor)
		' Fractions are dropped rather than rounded, so 2.7 becomes 2.
		ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaWidth = CInt(Math.Truncate(edit.Value))
	End Sub

	Private Sub cmbLegendAppearances_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim description As String = Nothing

		Dim combo = CType(sender, UltraComboEditor)
		' The property grid edits the appearance object held by the print document itself, so grid
		' edits reach the printout without any other handler.
		pgLegendAppearances.SelectedObject = RetrieveAppearanceBasedOnIndex(combo.SelectedIndex, description)
		lblLegendAppearance.Text = description
	End Sub

	Private Sub cmbAutoSize_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim combo = CType(sender, UltraComboEditor)
		ultraGanttViewPrintDocument1.AutoSizeGrid = CInt(combo.Value)
	End Sub

	Private Sub cmbPrintColorStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim combo = CType(sender, UltraComboEditor)
		ultraGanttViewPrintDocument1.PrintColorStyle = CInt(combo.Value)
	End Sub

	Private Sub chkExpandTasksonPrint_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim chk = CType(sender, UltraCheckEditor)
		ultraGanttViewPrintDocument1.ExpandAllTasks = chk.Checked
	End Sub

	Private Sub cmbTextCenter_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim combo = CType(sender, UltraComboEditor)
		' Value must not be Nothing here. The combo is DropDownList and InitializeForm always
		' selects an item.
		ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaSettings.TextCenter = combo.Value.ToString()
	End Sub

	Private Sub cmbTextRight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim combo = CType(sender, UltraComboEditor)
		ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaSettings.TextRight = combo.Value.ToString()
	End Sub

	Private Sub cmbTimelineAutoSize_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim combo = CType(sender, UltraComboEditor)
		ultraGanttViewPrintDocument1.AutoSizeTimelineColumns = CInt(combo.Value)
	End Sub

#End Region 'Events

#Region "Methods"

#Region "InitializeForm"

	Public Sub InitializeForm()
		' Set the form caption
		UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

		' Load images for the splitters
		FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

		sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
		sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

		' Remove focus rectangles
		ultraTabControl1.DrawFilter = New RemoveFocusRectangle()

		' Create sample owners
		CreateOwners()

		' Create a sample project for demonstration purposes
		CreateProjectData()

		' Set Print Document
		ultraGanttViewPrintDocument1.GanttView = ultraGanttView1
		' The document is already bound to ultraGanttView1. The preview dialog renders whatever
		' settings the handlers have written into it at the moment it opens.
		ultraPrintPreviewDialog1.Document = ultraGanttViewPrintDocument1

		' Populate the combo which indicates what sections of the Gantt View to show
		' Set the default as Grid and Timeline
		cmbShowLegend.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinGanttView.ShowLegend))
		' Enum.GetValues returns members sorted by value, so index 1 is the second-lowest
		' ShowLegend value.
		cmbShowLegend.SelectedIndex = 1

		' Set the min and max size for the width of details area
		editDetailsAreaWidth.MinValue = 0
		' The details area width is kept in the range 0 to 5.
		editDetailsAreaWidth.MaxValue = 5

		' Populate the tokens that can be used in the Center's heading and footer 
		' These tokens will then be replaced by the value generated when the content is being printed
		cmbTextCenter.ValueList.ValueListItems.Add(UltraPrintDocument.DatePrintedToken)
		cmbTextCenter.ValueList.ValueListItems.Add(UltraGanttViewPrintDocument.HorizontalPageNumberToken)
		cmbTextCenter.ValueList.ValueListItems.Add(UltraPrintDocument.PageNumberToken)
		cmbTextCenter.ValueList.ValueListItems.Add(UltraPrintDocument.TimePrintedToken)
		cmbTextCenter.ValueList.ValueListItems.Add(UltraPrintDocument.TotalPagesToken)
		cmbTextCenter.ValueList.ValueListItems.Add(UltraPrintDocument.UserNameToken)
		cmbTextCenter.ValueList.ValueListItems.Add(UltraGanttViewPrintDocument.VerticalPageNumberToken)

		' Populate the tokens that can be used in the right's heading and footer 
		' These tokens will then be replaced by the value generated when the content is being printed
		cmbTextRight.ValueList.ValueListItems.Add(UltraPrintDocument.DatePrintedToken)
		cmbTextRight.ValueList.ValueListItems.Add(UltraGanttViewPrintDocument.HorizontalPageNumberToken)
		cmbTextRight.ValueList.ValueListItems.Add(UltraPrintDocument.PageNumberToken)
		cmbTextRight.ValueList.ValueListItems.Add(UltraPrintDocument.TimePrintedToken)
		cmbTextRight.ValueList.ValueListItems.Add(UltraPrintDocument.TotalPagesToken)
		cmbTextRight.ValueList.ValueListItems.Add(UltraPrintDocument.UserNameToken)
		cmbTextRight.ValueList.ValueListItems.Add(UltraGanttViewPrintDocument.VerticalPageNumberToken)

		' These indexes follow the add order above: the center gets DatePrintedToken and the right
		' gets HorizontalPageNumberToken.
		cmbTextCenter.SelectedIndex = 0
		cmbTextRight.SelectedIndex = 1

		' Configure the combo
		cmbAutoSize.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinGanttView.AutoSizeGrid))
		cmbAutoSize.SelectedIndex = 0

		' Configure the combo
		cmbTimelineAutoSize.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinGanttView.AutoSizeTimelineColumns))
		cmbTimelineAutoSize.SelectedIndex = 0

		' Configure the combo
		cmbPrintColorStyle.DataSource = [Enum].GetValues(GetType(Infragistics.Win.ColorRenderMode))
		cmbPrintColorStyle.SelectedIndex = 0

		' Populate the names of the content elements that the user can select to change their appearances
		cmbLegendAppearances.ValueList.ValueListItems.Add(_rm.GetString("LegendAppearance"))
		cmbLegendAppearances.ValueList.ValueListItems.Add(_rm.GetString("DetailsAreaAppearance"))
		cmbLegendAppearances.ValueList.ValueListItems.Add(_rm.GetString("KeyAreaAppearance"))
		cmbLegendAppearances.SelectedIndex = 0

		' Make Tasks in the tree view expanded when the document is being printed
		chkExpandTasksonPrint.Checked = True

		' Disable direct editing of the combos.
		' User has to select one of the values from the dropdown
		cmbAutoSize.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		cmbLegendAppearances.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		cmbPrintColorStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		cmbShowLegend.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		cmbTextCenter.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		cmbTextRight.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		cmbTimelineAutoSize.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
	End Sub

#End Region ' InitializeForm

#Region "Create Data"

	Private Sub CreateOwners()
		' Add Owners Which Will Then Be Assigned to Tasks
		ultraCalendarInfo1.Owners.Add("Jon")
		ultraCalendarInfo1.Owners.Add("Jim")
		ultraCalendarInfo1.Owners.Add("Tom")
		ultraCalendarInfo1.Owners.Add("Kim")
		ultraCalendarInfo1.Owners.Add("Ted")
		ultraCalendarInfo1.Owners.Add("Jun")
		ultraCalendarInfo1.Owners.Add("Daniel")
		ultraCalendarInfo1.Owners.Add("Kathey")
		ultraCalendarInfo1.Owners.Add("Jane")
	End Sub

	''' <summary>Creates Sample Projects</summary>
	Public Sub CreateProjectData()
		' Create the project 
		_sampleProject = New Project()
		_sampleProject.Key = "Project1"
		_sampleProject.Name = _rm.GetString("SampleProject")
		' Every task date below is an offset from today. For example, child task n.1 starts at
		' today+3 and lasts 5 days, ending at today+8.
		_sampleProject.StartDate = Date.Today

		' Add Project to Schedule Info
		ultraCalendarInfo1.Projects.Add(_sampleProject)

		' Bind GanttView to Project
		ultraGanttView1.CalendarInfo = ultraCalendarInfo1
		' The key looked up here must match the Key assigned to the project when it is created.
		ultraGanttView1.Project = ultraGanttView1.CalendarInfo.Projects("Project1")

		' Add the root task of the project
		Dim rootTask = ultraCalendarInfo1.Tasks.Add(Date.Today, TimeSpan.FromDays(20), My.Resources.RootTask, ultraCalendarInfo1.Projects(1).Key)

		' Add Tasks in a hierarchy
		For i = 1 To 5
			' Create root tasks that can be expanded (if not there would be no need to expand the tree view when it being printed)
			Dim task1 = rootTask.Tasks.Add(TimeSpan.FromDays(4), String.Format(My.Resources.ParentTask, i))

			' Create a child task
			Dim task11 = task1.Tasks.Add(Date.Today.AddDays(3), TimeSpan.FromDays(5), String.Format(_rm.GetString("ChildTask") + " {0}.1", i))

			' Add a child task under the first child task
			Dim task11_1 = task11.Tasks.Add(Date.Today.AddDays(2), TimeSpan.FromDays(1), String.Format(_rm.GetString("ChildTask") + " {0}.1.1", i))

			' Add a child task under the first child task
			Dim task11_2 = task11.Tasks.Add(Date.Today.AddDays(5), TimeSpan.FromDays(3), String.Format(_rm.GetString("ChildTask") + " {0}.1.2", i))

			' Add a second child task
			Dim task2 = task1.Tasks.Add(Date.Today.AddDays(2), TimeSpan.FromDays(5), String.Format(_rm.GetString("ChildTask") + " {0}.2", i))
			' Each loop pass adds 11 tasks under the root (1 parent, 3 children, 7 grandchildren),
			' giving 55 tasks plus the root over five passes.
			Dim task21_1 = task2.Tasks.Add(Date.Today.AddDays(4), TimeSpan.FromDays(1), String.Format(_rm.GetString("ChildTask") + " {0}.2.1", i))
			Dim task21_2 = task2.Tasks.Add(Date.Today.AddDays(1), TimeSpan.FromDays(6), String.Format(_rm.GetString("ChildTask") + " {0}.2.2", i))
			Dim task21_3 = task2.Tasks.Add(Date.Today.AddDays(5), TimeSpan.FromDays(4), String.Format(_rm.GetString("ChildTask") + " {0}.2.3", i))

			' Add a third child task
			Dim task3 = task1.Tasks.Add(Date.Today.AddDays(3), TimeSpan.FromDays(3), String.Format(_rm.GetString("ChildTask") + " {0}.3", i))
			Dim task31_1 = task3.Tasks.Add(Date.Today.AddDays(2), TimeSpan.FromDays(2), String.Format(_rm.GetString("ChildTask") + " {0}.3.1", i))
			Dim task31_2 = task3.Tasks.Add(Date.Today.AddDays(4), TimeSpan.FromDays(5), String.Format(_rm.GetString("ChildTask") + " {0}.3.2", i))

			' Set the task dependencies
			task11_2.Dependencies.Add(task11_1, TaskDependencyType.FinishToStart)
			' Child n.2.1 cannot start before n.1.2 starts.
			task21_1.Dependencies.Add(task11_2, TaskDependencyType.StartToStart)
			' Child n.2.2 cannot finish before n.2.3 finishes.
			task21_2.Dependencies.Add(task21_3, TaskDependencyType.FinishToFinish)

			' Associate resources with the tasks
			task11.Resources.Add("Jon")
			task11_1.Resources.Add("Jim")
			task11_2.Resources.Add("Tom")

			task2.Resources.Add("Ted")
			task21_1.Resources.Add("Kim")
			task21_2.Resources.Add("Jun")
			task21_3.Resources.Add("Daniel")

			task3.Resources.Add("Kathey")
			task31_1.Resources.Add("Jon")
			task31_2.Resources.Add("Jane")

			' Set some tasks to be milestones
			task11.Milestone = True
			' Milestone, percent-complete and deadline values vary the bars so each legend key
			' item has something to show.
			task11_2.Milestone = True
			task31_2.Milestone = True

			' Set some percents complete
			task11_2.PercentComplete = 80
			task21_1.PercentComplete = 20
			task31_1.PercentComplete = 90
			task31_2.PercentComplete = 20

			' Set some deadlines
			task21_2.Deadline = Date.Today.AddDays(10)
			task11_1.Deadline = Date.Today.AddDays(5)
			task21_1.Deadline = Date.Today.AddDays(10)
			task31_2.Deadline = Date.Today.AddDays(15)
		Next i
	End Sub

#End Region ' Create Data

	''' <summary>
	''' Index order must match the order of the items added to cmbLegendAppearances: 0 legend, 1
	''' details area, 2 key area. Any other index, including -1 for no selection, falls to the key
	''' area. The description is returned through the ByRef argument for the label.
	''' </summary>
	Private Function RetrieveAppearanceBasedOnIndex(ByVal index As Integer, ByRef description As String) As AppearanceBase
		Dim appearanceBase As AppearanceBase
		Select Case index
			Case 0
				description = My.Resources.DescriptionLegendAppearance
				appearanceBase = ultraGanttViewPrintDocument1.LegendSettings.Appearance
			Case 1
				description = My.Resources.DescriptionDetailsAreaAppearance
				appearanceBase = ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaSettings.Appearance
			Case Else
				description = My.Resources.DescriptionKeyAreaAppearance
				appearanceBase = ultraGanttViewPrintDocument1.LegendSettings.KeyAreaSettings.Appearance
		End Select
		Return appearanceBase
	End Function

#End Region 'Methods

End Class 'PrintGanttView

#End Region
