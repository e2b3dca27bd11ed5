' Builds a sample Gantt project in memory, shows it in an UltraGanttView, and lets the user adjust
' how an UltraGanttViewPrintDocument prints that view before opening a print preview. Load runs
' first: it creates owners, then the project and task tree, then links the print document to the
' Gantt view and the preview dialog. It then fills the option editors and gives each one a
' starting selection. Each editor's ValueChanged handler copies its value straight into one print
' document setting and keeps no state of its own. The InitializeGanttView handler adjusts grid
' columns on the control passed in its event args.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGanttView

Public Class frmGanttViewPrintDemo

    ''' <summary>
    ''' Source of every localized string on the form; ResourceManager.GetString returns Nothing for
    ''' a key that is not found.
    ''' </summary>
    Private rm As System.Resources.ResourceManager = My.Resources.Resources.ResourceManager
    ''' <summary>
    ''' Set in CreateData and stored under the key "Project1", which is the key the Gantt view later
    ''' uses to select it.
    ''' </summary>
    Private sampleProject As Project

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load calls this before CreateData, so each owner exists before tasks are given resources by
    ''' the same names.
    ''' </summary>
    Private Sub CreateOwners()
        ' Creates the Owners collections.
        With ultraCalendarInfo1.Owners
            .Add("Jon")
            .Add("Jim")
            .Add("Tom")
            .Add("Kim")
            .Add("Ted")
            .Add("Jun")
            .Add("Daniel")
            .Add("Kathey")
            .Add("Jane")
        End With
    End Sub
    ''' <summary>
    ''' Builds one project, one root task lasting 20 days from today, and then five identical
    ''' branches under the root. Each branch holds 1 parent, 3 children and 7 grandchildren, so the
    ''' project has 5 × 11 + 1 = 56 tasks.
    ''' </summary>
    Public Sub CreateData()
        sampleProject = New Infragistics.Win.UltraWinSchedule.Project()
        sampleProject.Key = "Project1"
        sampleProject.Name = rm.GetString("SampleProject")
        sampleProject.StartDate = DateTime.Today
        ' The project is added to Projects before the view is bound, because the Project
        ' assignment below finds it by key in CalendarInfo.Projects.
        Me.ultraCalendarInfo1.Projects.Add(Me.sampleProject)
        ultraGanttView1.CalendarInfo = ultraCalendarInfo1
        ultraGanttView1.Project = ultraGanttView1.CalendarInfo.Projects("Project1")

        ' Adding parent tasks 
        Dim pTask As Task = ultraCalendarInfo1.Tasks.Add(Date.Today, TimeSpan.FromDays(20), rm.GetString("RootTask"), Me.ultraCalendarInfo1.Projects(1).Key)

        ' j runs from 1 to 5, and each pass adds one parent task and its subtree under the root
        ' task.
        For j As Integer = 1 To 5
            ' The parent task gets only a 4-day duration and no start date; the ParentTask
            ' resource string gets j through its {0} placeholder.
            Dim parentTask As Task = pTask.Tasks.Add(TimeSpan.FromDays(4), String.Format(rm.GetString("ParentTask"), j))
            ' Child names append a numbered suffix to the ChildTask text, for example j = 3 gives
            ' "... 3.1". Start dates are offsets from today.
            Dim lTask1 As Task = parentTask.Tasks.Add(DateTime.Today.AddDays(3), TimeSpan.FromDays(5), String.Format(rm.GetString("ChildTask") + " {0}.1", j))
            Dim lTask11 As Task = lTask1.Tasks.Add(DateTime.Today.AddDays(2), TimeSpan.FromDays(1), String.Format(rm.GetString("ChildTask") + " {0}.1.1", j))
            ' For example, this task starts at today + 5 and lasts 3 days, so it ends at today +
            ' 8.
            Dim lTask12 As Task = lTask1.Tasks.Add(DateTime.Today.AddDays(5), TimeSpan.FromDays(3), String.Format(rm.GetString("ChildTask") + " {0}.1.2", j))
            Dim lTask2 As Task = parentTask.Tasks.Add(DateTime.Today.AddDays(2), TimeSpan.FromDays(5), String.Format(rm.GetString("ChildTask") + " {0}.2", j))
            Dim lTask21 As Task = lTask2.Tasks.Add(DateTime.Today.AddDays(4), TimeSpan.FromDays(1), String.Format(rm.GetString("ChildTask") + " {0}.2.1", j))
            Dim lTask22 As Task = lTask2.Tasks.Add(DateTime.Today.AddDays(1), TimeSpan.FromDays(6), String.Format(rm.GetString("ChildTask") + " {0}.2.2", j))
            Dim lTask23 As Task = lTask2.Tasks.Add(DateTime.Today.AddDays(5), TimeSpan.FromDays(4), String.Format(rm.GetString("ChildTask") + " {0}.2.3", j))
            Dim lTask3 As Task = parentTask.Tasks.Add(DateTime.Today.AddDays(3), TimeSpan.FromDays(3), String.Format(rm.GetString("ChildTask") + " {0}.3", j))

            Dim lTask31 As Task = lTask3.Tasks.Add(DateTime.Today.AddDays(2), TimeSpan.FromDays(2), String.Format(rm.GetString("ChildTask") + " {0}.3.1", j))
            Dim lTask32 As Task = lTask3.Tasks.Add(DateTime.Today.AddDays(4), TimeSpan.FromDays(5), String.Format(rm.GetString("ChildTask") + " {0}.3.2", j))

            ' Task x.1.1 starts at today + 2 and lasts 1 day, so it ends at today + 3. Task x.1.2
            ' must start after that end. Task x.2.1 must start with x.1.2, and x.2.2 must finish
            ' with x.2.3.
            lTask12.Dependencies.Add(lTask11, TaskDependencyType.FinishToStart)
            lTask21.Dependencies.Add(lTask12, TaskDependencyType.StartToStart)
            lTask22.Dependencies.Add(lTask23, TaskDependencyType.FinishToFinish)

            ' These names must match the owners added in CreateOwners. Jon is assigned to both
            ' task x.1 and task x.3.1.
            lTask1.Resources.Add("Jon")
            lTask11.Resources.Add("Jim")
            lTask12.Resources.Add("Tom")
            lTask2.Resources.Add("Ted")
            lTask21.Resources.Add("Kim")
            lTask22.Resources.Add("Jun")
            lTask23.Resources.Add("Daniel")
            lTask3.Resources.Add("Kathey")

            lTask31.Resources.Add("Jon")
            lTask32.Resources.Add("Jane")

            ' Three tasks per branch are flagged as milestones, including x.1, which has child
            ' tasks of its own.
            lTask1.Milestone = True
            lTask12.Milestone = True
            lTask32.Milestone = True

            ' PercentComplete values are percentages from 0 to 100.
            lTask12.PercentComplete = 80
            lTask21.PercentComplete = 20
            lTask31.PercentComplete = 90
            lTask32.PercentComplete = 20

            ' Deadlines are also set relative to today. For example, x.1.1 ends at today + 3, and
            ' its deadline is today + 5.
            lTask22.Deadline = DateTime.Today.AddDays(10)
            lTask11.Deadline = DateTime.Today.AddDays(5)
            lTask21.Deadline = DateTime.Today.AddDays(10)
            lTask32.Deadline = DateTime.Today.AddDays(15)
        Next
    End Sub

    ''' <summary>
    ''' Maps a combo index to one of three legend appearances of the print document and returns a
    ''' localized description through the ByRef parameter. Any other index, including -1 when
    ''' nothing is selected, returns Nothing with the default description, which leaves the property
    ''' grid empty.
    ''' </summary>
    Private Function RetrieveAppearanceBasedOnIndex(ByVal index As Integer, ByRef description As String) As Infragistics.Win.AppearanceBase
        Select Case index
            Case 0
                description = rm.GetString("DescriptionLegendAppearance")
                Return ultraGanttViewPrintDocument1.LegendSettings.Appearance

            Case 1
                description = rm.GetString("DescriptionDetailsAreaAppearance")
                Return ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaSettings.Appearance

            Case 2
                description = rm.GetString("DescriptionKeyAreaAppearance")
                Return ultraGanttViewPrintDocument1.LegendSettings.KeyAreaSettings.Appearance

            Case Else
                description = rm.GetString("DescriptionDefault")
                Return Nothing
        End Select

    End Function

    ''' <summary>
    ''' The order matters: data must exist before the print document is linked to the Gantt view,
    ''' and the editors are filled with items before their starting indexes are set.
    ''' </summary>
    Private Sub frmGanttViewPrintDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Creates the owners data source
        CreateOwners()
        ' Creates the ultraCalendarInfo data source
        CreateData()

        ' Set references to the UltraGanttView and UltraPrintPreviewDialog
        Me.ultraGanttViewPrintDocument1.GanttView = Me.ultraGanttView1
        ' The preview dialog renders this print document, so every setting changed through the
        ' editors shows up in the next preview.
        Me.ultraPrintPreviewDialog1.Document = Me.ultraGanttViewPrintDocument1

        ' The combo lists every ShowLegend member, and index 1 selects the second member in
        ' declaration order.
        Me.cmbShowLegend.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinGanttView.ShowLegend))
        Me.cmbShowLegend.SelectedIndex = 1

        ' Limits the legend details area width the user can enter to the range 0 to 5.
        Me.editDetailsAreaWidth.MinValue = 0
        Me.editDetailsAreaWidth.MaxValue = 5

        ' Create items to be inserted into the TextRight and TextCenter of the legend
        Me.cmbTextCenter.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.DatePrintedToken)
        ' Both text combos receive the same seven print tokens. The selected token text is copied
        ' into the legend details area by cmbTextCenter_ValueChanged or cmbTextRight_ValueChanged.
        Me.cmbTextCenter.ValueList.ValueListItems.Add(Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument.HorizontalPageNumberToken)
        Me.cmbTextCenter.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.PageNumberToken)
        Me.cmbTextCenter.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.TimePrintedToken)
        Me.cmbTextCenter.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.TotalPagesToken)
        Me.cmbTextCenter.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.UserNameToken)
        Me.cmbTextCenter.ValueList.ValueListItems.Add(Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument.VerticalPageNumberToken)

        ' Create items to be inserted into the TextRight and TextCenter of the legend
        Me.cmbTextRight.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.DatePrintedToken)
        Me.cmbTextRight.ValueList.ValueListItems.Add(Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument.HorizontalPageNumberToken)
        Me.cmbTextRight.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.PageNumberToken)
        Me.cmbTextRight.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.TimePrintedToken)
        Me.cmbTextRight.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.TotalPagesToken)
        Me.cmbTextRight.ValueList.ValueListItems.Add(Infragistics.Win.Printing.UltraPrintDocument.UserNameToken)
        Me.cmbTextRight.ValueList.ValueListItems.Add(Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument.VerticalPageNumberToken)

        ' The center text starts with the date printed token (index 0) and the right text with the
        ' horizontal page number token (index 1).
        Me.cmbTextCenter.SelectedIndex = 0
        Me.cmbTextRight.SelectedIndex = 1

        ' Each enum combo starts at index 0, the first member of its enum in declaration order.
        Me.cmbAutoSize.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinGanttView.AutoSizeGrid))
        Me.cmbAutoSize.SelectedIndex = 0

        Me.cmbTimelineAutoSize.DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinGanttView.AutoSizeTimelineColumns))
        Me.cmbTimelineAutoSize.SelectedIndex = 0

        Me.cmbPrintColorStyle.DataSource = [Enum].GetValues(GetType(Infragistics.Win.ColorRenderMode))
        Me.cmbPrintColorStyle.SelectedIndex = 0

        ' Limits how many columns are repeated on every printed page to the range 1 to 7.
        Me.edPrintNoOfColumns.MinValue = 1
        Me.edPrintNoOfColumns.MaxValue = 7

        ' Index 0 makes the property grid show the legend appearance first.
        Me.cmbLegendAppearances.SelectedIndex = 0

        Me.chkExpandTasksonPrint.Checked = True
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        ' Opens modally with this form as owner and previews the print document with its current
        ' settings.
        Me.ultraPrintPreviewDialog1.ShowDialog(Me)
    End Sub

    Private Sub cmbShowLegend_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShowLegend.ValueChanged
        Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' The combo's Value holds a ShowLegend member, which is converted to Integer and cast back
        ' to the enum before it is assigned.
        Me.ultraGanttViewPrintDocument1.LegendSettings.ShowLegend = CType(CInt(combo.Value), Infragistics.Win.UltraWinGanttView.ShowLegend)
    End Sub

    Private Sub editDetailsAreaWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editDetailsAreaWidth.ValueChanged
        Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' CInt converts the editor's boxed value to the Integer width setting.
        Me.ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaWidth = CInt(editor.Value)
    End Sub

    Private Sub cmbLegendAppearances_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLegendAppearances.ValueChanged
        Dim description As String = Nothing
        Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' The description is filled by the helper through ByRef, so the label must be set after
        ' this call.
        Me.pgLegendAppearances.SelectedObject = RetrieveAppearanceBasedOnIndex(combo.SelectedIndex, description)
        Me.lblAppearance.Text = description
    End Sub

    Private Sub ultraGanttViewPrintDocument1_InitializeGanttView(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGanttView.Printing.InitializeGanttViewEventArgs) Handles ultraGanttViewPrintDocument1.InitializeGanttView
        ' Hides one column and moves another to visible position 1 in the grid of the Gantt view
        ' being printed; the columns are chosen by casting raw integers to TaskField.
        e.Control.GridSettings.ColumnSettings(CType(25, Infragistics.Win.UltraWinSchedule.TaskField)).Visible = Infragistics.Win.DefaultableBoolean.[False]
        e.Control.GridSettings.ColumnSettings(CType(32, Infragistics.Win.UltraWinSchedule.TaskField)).VisiblePosition = 1
    End Sub

    Private Sub cmbAutoSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAutoSize.ValueChanged
        Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' Same enum round-trip as the ShowLegend combo, applied here to how the grid is sized when
        ' printed.
        Me.ultraGanttViewPrintDocument1.AutoSizeGrid = CType(CInt(combo.Value), Infragistics.Win.UltraWinGanttView.AutoSizeGrid)
    End Sub

    Private Sub cmbPrintColorStyle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPrintColorStyle.ValueChanged
        Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' Chooses the color render mode used when the document prints.
        Me.ultraGanttViewPrintDocument1.PrintColorStyle = CType(CInt(combo.Value), Infragistics.Win.ColorRenderMode)
    End Sub

    Private Sub edPrintNoOfColumns_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edPrintNoOfColumns.ValueChanged
        Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' Sets how many columns the print document repeats on every page, within the range 1 to 7
        ' set in Load.
        Me.ultraGanttViewPrintDocument1.PrintXColumnsOnEveryPage = CInt(editor.Value)
    End Sub

    Private Sub chkExpandTasksonPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandTasksonPrint.CheckedChanged
        ' The document's ExpandAllTasks flag follows the check box. Load checks it, so printing
        ' starts with all tasks expanded.
        If CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked Then
            Me.ultraGanttViewPrintDocument1.ExpandAllTasks = True
        Else
            Me.ultraGanttViewPrintDocument1.ExpandAllTasks = False
        End If
    End Sub

    Private Sub cmbTextCenter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTextCenter.ValueChanged
        Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' The selected token is stored as plain text in the center of the legend details area.
        Me.ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaSettings.TextCenter = combo.Value.ToString()
    End Sub

    Private Sub cmbTextRight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTextRight.ValueChanged
        Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' The selected token is stored as plain text on the right of the legend details area.
        Me.ultraGanttViewPrintDocument1.LegendSettings.DetailsAreaSettings.TextRight = combo.Value.ToString()
    End Sub

    Private Sub cmbTimelineAutoSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTimelineAutoSize.ValueChanged
        Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' Same enum round-trip, applied here to how timeline columns are sized when printed.
        Me.ultraGanttViewPrintDocument1.AutoSizeTimelineColumns = CType(CInt(combo.Value), Infragistics.Win.UltraWinGanttView.AutoSizeTimelineColumns)
    End Sub

End Class
