' Tests the Gantt print demo form. They check that loading builds the project and wires the print
' document, and that the option controls copy their values onto the document and its legend
' settings. They also check that printing or previewing gives the expected pages. Part reads the
' form's fields by reflection, and Shown creates the form, shows it and pumps messages; each test
' closes the form in Finally. PrintPages calls the protected print steps of PrintDocument
' directly, so page counts can be checked without a printer. The preview tests use a UI timer that
' inspects and closes the dialog the button opens.
Imports System.Drawing.Printing
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.UltraWinGanttView.Printing
Imports Infragistics.Win.UltraWinSchedule
Imports UltraGanttViewPrintDemo_VB
Imports Xunit

Public Class GanttViewPrintDemoTests

    ''' <summary>
    ''' Covers private, Friend and Public instance fields, so designer-generated fields are found
    ''' whatever their access level.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>The form's control or component of the name (WithEvents fields carry a leading underscore).</summary>
    Private Shared Function Part(Of T)(form As frmGanttViewPrintDemo, name As String) As T
        ' If returns the first field that is not Nothing; when neither name exists, field is
        ' Nothing and the next line throws.
        Dim field = If(GetType(frmGanttViewPrintDemo).GetField(name, Instance), GetType(frmGanttViewPrintDemo).GetField("_" & name, Instance))
        Return DirectCast(field.GetValue(form), T)
    End Function

    Private Shared Function Shown() As frmGanttViewPrintDemo
        Dim form As New frmGanttViewPrintDemo()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Document(form As frmGanttViewPrintDemo) As UltraGanttViewPrintDocument
        Return Part(Of UltraGanttViewPrintDocument)(form, "ultraGanttViewPrintDocument1")
    End Function

    ''' <summary>Prints the document as printing does (begin, then pages until none is left) on 850 x 1100 pages; returns the pages' HasMorePages.</summary>
    Private Shared Function PrintPages(document As UltraGanttViewPrintDocument) As List(Of Boolean)
        ' Runs the begin-print step before any page, as a real print would, so each call of
        ' PrintPages starts a fresh print run; the expand test below relies on this when it prints
        ' twice.
        GetType(PrintDocument).GetMethod("OnBeginPrint", Instance).Invoke(document, {New PrintEventArgs()})
        Dim pages As New List(Of Boolean)
        Do
            Using page As New Bitmap(850, 1100), g = Graphics.FromImage(page)
                ' The margin rectangle leaves 100 units on every side of the 850 x 1100 page (850
                ' - 650 = 200, 1100 - 900 = 200).
                Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New PageSettings())
                GetType(PrintDocument).GetMethod("OnPrintPage", Instance).Invoke(document, {e})
                pages.Add(e.HasMorePages)
            End Using
        Loop While pages.Last() AndAlso pages.Count < 20
        Return pages
    End Function

    <Fact>
    Public Sub Load_BuildsTheProjectAndLinksThePrintDocument()
        Dim form = Shown()
        Try
            Dim view = Part(Of UltraGanttView)(form, "ultraGanttView1")
            Dim calendar = Part(Of UltraCalendarInfo)(form, "ultraCalendarInfo1")
            Assert.Equal(9, calendar.Owners.Count)
            Assert.Equal("Project1", view.Project.Key)
            Dim root = calendar.Tasks.Single()
            Assert.Equal("Root Task", root.Name)
            Assert.Same(view.Project, root.Project)
            Assert.Equal(5, root.Tasks.Count)
            Assert.Equal("Parent Task 3", root.Tasks(2).Name)
            Assert.Equal("Child Task 3.2.1", root.Tasks(2).Tasks(1).Tasks(0).Name)
            ' The first parent task's second child's first child must carry exactly one
            ' dependency, and it must be start-to-start.
            Assert.Equal(TaskDependencyType.StartToStart, root.Tasks(0).Tasks(1).Tasks(0).Dependencies.Single().DependencyType)
            Dim document = GanttViewPrintDemoTests.Document(form)
            Assert.Same(view, document.GanttView)
            Assert.Same(document, Part(Of UltraPrintPreviewDialog)(form, "ultraPrintPreviewDialog1").Document)
            Assert.True(document.ExpandAllTasks)
            Assert.Equal(ShowLegend.AllPages, document.LegendSettings.ShowLegend)
            Assert.Equal(UltraPrintDocument.DatePrintedToken, document.LegendSettings.DetailsAreaSettings.TextCenter)
            Assert.Equal(UltraGanttViewPrintDocument.HorizontalPageNumberToken, document.LegendSettings.DetailsAreaSettings.TextRight)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LegendCombosAndWidth_SetTheLegendSettings()
        Dim form = Shown()
        Try
            Dim legend = Document(form).LegendSettings
            ' Setting the combo's Value picks the item with that enum value, and the form's
            ' handler copies it onto the legend settings.
            Part(Of UltraComboEditor)(form, "cmbShowLegend").Value = ShowLegend.LastPage
            Assert.Equal(ShowLegend.LastPage, legend.ShowLegend)
            Part(Of UltraNumericEditor)(form, "editDetailsAreaWidth").Value = 3
            Assert.Equal(3, legend.DetailsAreaWidth)
            ' The tokens are chosen by item index (5 for the user name, 6 for the vertical page
            ' number), so reordering the combo items breaks these checks.
            Part(Of UltraComboEditor)(form, "cmbTextCenter").SelectedIndex = 5
            Assert.Equal(UltraPrintDocument.UserNameToken, legend.DetailsAreaSettings.TextCenter)
            Part(Of UltraComboEditor)(form, "cmbTextRight").SelectedIndex = 6
            Assert.Equal(UltraGanttViewPrintDocument.VerticalPageNumberToken, legend.DetailsAreaSettings.TextRight)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AppearanceCombo_PutsThePickedLegendAppearanceInTheGrid()
        Dim form = Shown()
        Try
            Dim legend = Document(form).LegendSettings
            Dim grid = Part(Of PropertyGrid)(form, "pgLegendAppearances")
            Dim combo = Part(Of UltraComboEditor)(form, "cmbLegendAppearances")
            ' With no pick yet, the grid shows the legend's own appearance; index 1 gives the
            ' details area, index 2 the key area, and -1 clears the grid and shows the hint text.
            Assert.Same(legend.Appearance, grid.SelectedObject)
            combo.SelectedIndex = 2
            Assert.Same(legend.KeyAreaSettings.Appearance, grid.SelectedObject)
            Assert.Equal("The appearance of the legend's key area.", Part(Of Control)(form, "lblAppearance").Text)
            combo.SelectedIndex = 1
            Assert.Same(legend.DetailsAreaSettings.Appearance, grid.SelectedObject)
            combo.SelectedIndex = -1
            Assert.Null(grid.SelectedObject)
            Assert.Equal("Pick an appearance to edit it.", Part(Of Control)(form, "lblAppearance").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintOptionControls_SetThePrintDocument()
        Dim form = Shown()
        Try
            Dim document = GanttViewPrintDemoTests.Document(form)
            Part(Of UltraComboEditor)(form, "cmbAutoSize").Value = AutoSizeGrid.AllColumns
            Assert.Equal(AutoSizeGrid.AllColumns, document.AutoSizeGrid)
            Part(Of UltraComboEditor)(form, "cmbTimelineAutoSize").Value = AutoSizeTimelineColumns.FitToPage
            Assert.Equal(AutoSizeTimelineColumns.FitToPage, document.AutoSizeTimelineColumns)
            Part(Of UltraComboEditor)(form, "cmbPrintColorStyle").Value = ColorRenderMode.Grayscale
            Assert.Equal(ColorRenderMode.Grayscale, document.PrintColorStyle)
            Part(Of UltraNumericEditor)(form, "edPrintNoOfColumns").Value = 4
            Assert.Equal(4, document.PrintXColumnsOnEveryPage)
            Part(Of UltraCheckEditor)(form, "chkExpandTasksonPrint").Checked = False
            Assert.False(document.ExpandAllTasks)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Printing_ChangesTheColumnsOfThePrintedCopyOnly()
        Dim form = Shown()
        Try
            Dim view = Part(Of UltraGanttView)(form, "ultraGanttView1")
            Dim document = GanttViewPrintDemoTests.Document(form)
            Dim printed As UltraGanttView = Nothing
            ' InitializeGanttView hands over the control used for printing; the lambda keeps it so
            ' it can be compared with the on-screen view afterwards.
            AddHandler document.InitializeGanttView, Sub(s, e) printed = e.Control
            PrintPages(document)
            Assert.NotSame(view, printed)
            Assert.Same(view.Project, printed.Project)
            ' The column changes are checked on the printed copy, while the next-but-one line
            ' shows that the on-screen view keeps its Default visibility.
            Assert.Equal(DefaultableBoolean.False, printed.GridSettings.ColumnSettings(CType(25, TaskField)).Visible)
            Assert.Equal(1, printed.GridSettings.ColumnSettings(CType(32, TaskField)).VisiblePosition)
            Assert.Equal(DefaultableBoolean.Default, view.GridSettings.ColumnSettings(CType(25, TaskField)).Visible)
            ' The designer's column positions are carried over to the printed copy.
            Assert.Equal(2, printed.GridSettings.ColumnSettings.GetValue("StartDateTime").VisiblePosition)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ExpandCheckBox_DecidesWhetherChildTasksArePrinted()
        Dim form = Shown()
        Try
            Dim document = GanttViewPrintDemoTests.Document(form)
            ' The root is collapsed: checked, its 56 tasks at one to a line take two pages; unchecked, the root task alone takes one.
            Part(Of UltraCalendarInfo)(form, "ultraCalendarInfo1").Tasks(0).Expanded = False
            ' Two entries mean two pages: the first reports more pages and the second reports
            ' none.
            Assert.Equal({True, False}, PrintPages(document).ToArray())
            Part(Of UltraCheckEditor)(form, "chkExpandTasksonPrint").Checked = False
            Assert.Equal({False}, PrintPages(document).ToArray())
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreviewButton_OpensThePreviewOfTheDocument()
        Dim form = GanttViewPrintDemoTests.Shown()
        Dim opened As New List(Of Form)
        ' Every 200 ms the tick closes every open form other than the test form and records it, so
        ' the click cannot leave a window open.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                        opened.Add(open)
                                        open.Close()
                                    Next
                                End Sub
        Try
            closer.Start()
            ' The timer runs on this thread's message loop, so it can close a window the click
            ' opens while the click is still running.
            Part(Of Button)(form, "btnPrintPreview").PerformClick()
            ' Distinct is needed because the same dialog can be recorded on more than one tick
            ' before it has finished closing; Single then requires exactly one preview.
            Dim preview = opened.OfType(Of UltraPrintPreviewDialog)().Distinct().Single()
            Assert.Same(Document(form), preview.Document)
        Finally
            closer.Stop()
            ' The timer is stopped before the form closes so no later tick closes windows after
            ' the test.
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreview_ShowsThePrintedTasksOnItsPage()
        Dim form = GanttViewPrintDemoTests.Shown()
        Dim label As String = Nothing
        Dim inked As Boolean = False
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim preview = Application.OpenForms.OfType(Of UltraPrintPreviewDialog)().FirstOrDefault()
                                    ' Waits until the dialog is showing, then stops the timer so
                                    ' the inspection below runs only once.
                                    If preview Is Nothing OrElse Not preview.Visible Then Return
                                    closer.Stop()
                                    ' The last label on the preview's tool strip holds the page
                                    ' count text.
                                    label = preview.Controls.OfType(Of ToolStrip)().Single().Items.OfType(Of ToolStripLabel)().Last().Text
                                    Dim page = DirectCast(preview.Controls.OfType(Of Panel)().Single().Controls.OfType(Of PictureBox)().Single().Image, Bitmap)
                                    ' The first task line ("Root Task ...") starts at the top margin.
                                    inked = Enumerable.Range(100, 200).Any(Function(x) Enumerable.Range(100, 15).Any(Function(y) page.GetPixel(x, y).GetBrightness() < 0.5F))
                                    preview.Close()
                                End Sub
        Try
            closer.Start()
            Part(Of Button)(form, "btnPrintPreview").PerformClick()
            ' If the preview never appears, label stays Nothing and inked stays False, so both
            ' checks fail instead of hanging.
            Assert.Equal("Page 1 of 1", label)
            Assert.True(inked)
        Finally
            closer.Stop()
            form.Close()
        End Try
    End Sub

    ' The appearance combo lists its three appearances once each.
    <Fact>
    Public Sub AppearanceComboListsEachAppearanceOnce()
        Dim form = Shown()
        Try
            ' Fails if the items are added more than once, for example by a handler that runs
            ' again.
            Assert.Equal(3, Part(Of UltraComboEditor)(form, "cmbLegendAppearances").Items.Count)
        Finally
            form.Close()
        End Try
    End Sub

End Class
