' Tests the sample's two forms. The picker enables OK once a view is chosen and opens the main
' window on that view. The main window lists the calendar's appearance objects in a tree,
' describes and edits them, and offers a context menu on days, weeks, headers and activities. Each
' test shows its form and pumps it once; Dispose closes every open form, including the editors and
' main windows a test opened. The helpers find points in the month grid by measuring the control
' rather than by using fixed pixel positions.
Imports System.Reflection
Imports Appearances
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

' The forms of the tests share WinForms state: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class SelectControlTests
    Implements IDisposable

    Private ReadOnly form As New frmSelectControl()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies OpenForms first, because closing a form removes it from that collection
        ' while it is being walked.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub OK_IsOffUntilAViewIsPicked()
        Assert.False(form.cmdOK.Enabled)

        form.optUltraWeekView.Checked = True

        Assert.True(form.cmdOK.Enabled)
    End Sub

    <Theory>
    <InlineData(True, "UltraMonthViewSingle")>
    <InlineData(False, "UltraWeekView")>
    Public Sub OK_OpensTheMainWindowOnThePickedView(month As Boolean, view As String)
        If month Then form.optUltraMonthViewSingle.Checked = True Else form.optUltraWeekView.Checked = True

        form.cmdOK.PerformClick()
        ' Pumping messages lets the new main window load before it is looked up.
        Application.DoEvents()

        ' Single also proves that OK opened exactly one main window.
        Dim main = Application.OpenForms.OfType(Of frmMain)().Single()
        Assert.Equal("Appearances Sample - " & view, main.Text)
        Assert.True(DirectCast(main.Controls.Find(view & "1", True).Single(), Control).Visible)
    End Sub

End Class

Public Class MainTests
    Implements IDisposable

    Private ReadOnly form As New frmMain()

    Public Sub New()
        ' ControlType is set before Show, so the form builds the month view when it loads.
        form.ControlType = frmMain.ControlTypeEnum.UltraMonthViewSingle
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    Private Function Node(text As String) As TreeNode
        Return Find(form.trvHierarchy.Nodes, text)
    End Function

    ''' <summary>
    ''' Searches the tree depth first and returns the first node in pre-order whose text matches, or
    ''' Nothing if none does.
    ''' </summary>
    Private Shared Function Find(nodes As TreeNodeCollection, text As String) As TreeNode
        For Each n As TreeNode In nodes
            If n.Text = text Then Return n
            Dim found = Find(n.Nodes, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Private ReadOnly Property Calendar As UltraMonthViewSingle
        Get
            Return DirectCast(form.Controls.Find("UltraMonthViewSingle1", True).Single(), UltraMonthViewSingle)
        End Get
    End Property

    ''' <summary>
    ''' Right-clicks the calendar at the point. The handler ends by showing the context menu, which
    ''' waits for a pick; it is dismissed again as soon as the message loop is idle.
    ''' </summary>
    Private Sub RightClick(x As Integer, y As Integer)
        Dim dismiss As EventHandler = Sub(s, e)
                                          ' Reaches the menu's non-public Tracker and calls its
                                          ' parameterless Deactivate, which closes the open
                                          ' context menu.
                                          Dim tracker = GetType(Menu).GetProperty("Tracker", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form.ContextMenu1)
                                          tracker.GetType().GetMethod("Deactivate", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, Type.EmptyTypes, Nothing).Invoke(tracker, Nothing)
                                      End Sub
        ' The handler is removed in Finally, so later idle events never touch the menu again, even
        ' if the mouse-down handler throws.
        AddHandler Application.Idle, dismiss
        Try
            ' OnMouseDown is protected, so it is invoked by reflection with a single right click
            ' at client coordinates and no wheel delta.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Calendar, New Object() {New MouseEventArgs(MouseButtons.Right, 1, x, y, 0)})
        Finally
            RemoveHandler Application.Idle, dismiss
        End Try
    End Sub

    ''' <summary>A point inside the day cell in the given row and column of the month grid, on the given line of the cell.</summary>
    Private Function CellPoint(row As Integer, column As Integer, Optional line As Integer = 0) As Point
        ' The week headers stand left of the days.
        Dim left = Enumerable.Range(0, Calendar.ClientSize.Width).First(Function(x) Calendar.GetDayFromPoint(x, 30) IsNot Nothing)
        ' The days split the width to the right of the week headers into seven columns and the
        ' height below a 20-pixel top band into six rows; for example, a 720-pixel client with
        ' headers ending at 20 gives columns (720 - 20) \ 7 = 100 wide.
        Dim width = (Calendar.ClientSize.Width - left) \ 7
        Dim height = (Calendar.ClientSize.Height - 20) \ 6
        ' Aims 10 pixels in from the cell's left and 8 down from its top, stepping 16 pixels per
        ' line; column 3 in that example gives x = 20 + 300 + 10 = 330.
        Return New Point(left + column * width + 10, 20 + row * height + line * 16 + 8)
    End Function

    Private Function DateAt(row As Integer, column As Integer) As Date
        Dim p = CellPoint(row, column)
        ' The date is read from the calendar at that point, so the tests do not depend on which
        ' month is shown.
        Return Calendar.GetDayFromPoint(p.X, p.Y).Date
    End Function

    Private Function OpenEditor() As frmAppearance
        Return Application.OpenForms.OfType(Of frmAppearance)().Single()
    End Function

    <Fact>
    Public Sub Load_ListsTheAppearanceHierarchyOfTheControl()
        Assert.Equal("Appearance Hierarchy", form.trvHierarchy.Nodes(0).Text)
        Assert.NotNull(Node("DayOfWeekHeaderAppearance"))
        ' Each node's Tag holds the very appearance object of the calendar look that it names.
        Assert.Same(Calendar.CalendarLook.DayAppearance, Node("DayAppearance").Tag)
        Assert.Same(Calendar.CalendarLook.ScrollBarLook.ThumbAppearance, Node("ThumbAppearance").Tag)
        Assert.Equal(WeekHeaderDisplayStyle.AllWeeks, Calendar.WeekHeaderDisplayStyle)
    End Sub

    <Fact>
    Public Sub SelectingANode_DescribesIt()
        form.trvHierarchy.SelectedNode = Node("SelectedNoteAppearance")

        Assert.Equal("SelectedNoteAppearance: the appearance of selected notes.", form.txtDescription.Text)
    End Sub

    <Fact>
    Public Sub DoubleClickingANode_OpensItsAppearanceInTheEditor()
        Dim target = Node("HolidayAppearance")
        ' A double-click raised with EventArgs.Empty carries no coordinates, so the cursor is
        ' first placed over the node.
        Cursor.Position = form.PointToScreen(New Point(target.Bounds.X + 5, target.Bounds.Y + 5))

        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.trvHierarchy, New Object() {EventArgs.Empty})

        Assert.Same(Calendar.CalendarLook.HolidayAppearance, OpenEditor().propertyGrid.SelectedObject)
        Assert.Equal("Appearance Properties - HolidayAppearance", OpenEditor().Text)

        OpenEditor().cmdOK.PerformClick()
        ' OK only hides the editor: it stays among the open forms, so OpenEditor still finds it.
        Assert.False(OpenEditor().Visible)
    End Sub

    <Fact>
    Public Sub RightClickOnADay_AllowsAddingActivities_AndEditingTheDayAndWeek()
        Dim p = CellPoint(2, 3)

        RightClick(p.X, p.Y)

        Assert.True(form.mnuAddAppointment.Enabled)
        Assert.True(form.mnuDayAppearance.Enabled)
        Assert.True(form.mnuWeekHeaderAppearance.Enabled)
        ' On a day without activities, the activity and day-of-week items are disabled.
        Assert.False(form.mnuAppointmentAppearance.Enabled)
        Assert.False(form.mnuDayOfWeekAppearance.Enabled)
    End Sub

    <Fact>
    Public Sub AddMenus_AddAnActivityOnTheRightClickedDay()
        Dim p = CellPoint(2, 3)
        RightClick(p.X, p.Y)

        form.mnuAddAppointment.PerformClick()
        ' Each add item acts on the day that was right-clicked and adds one activity of its kind.
        form.mnuAddHoliday.PerformClick()
        form.mnuAddNote.PerformClick()

        Dim day = DateAt(2, 3)
        Assert.Equal("Appointment of " & day.ToString("d"), Calendar.CalendarInfo.Appointments.Single().Subject)
        Assert.Equal(day, Calendar.CalendarInfo.Holidays.Single().StartDate)
        Assert.Equal("Note of " & day.ToString("d"), Calendar.CalendarInfo.Notes.Single().Description)
    End Sub

    <Fact>
    Public Sub AddHolidayAndAddNote_ShowOnTheDayAtOnce()
        Dim p = CellPoint(2, 3)
        RightClick(p.X, p.Y)
        Application.DoEvents()
        Dim painted = 0
        ' Counting Paint events shows that each add repaints the calendar with no further input.
        AddHandler Calendar.Paint, Sub(s, e) painted += 1

        form.mnuAddHoliday.PerformClick()
        Application.DoEvents()
        Assert.True(painted > 0)
        painted = 0
        form.mnuAddNote.PerformClick()
        Application.DoEvents()
        Assert.True(painted > 0)

        ' The holiday is expected on the first activity line of the cell and the note on the
        ' second.
        Dim line1 = CellPoint(2, 3, 1), line2 = CellPoint(2, 3, 2)
        Assert.Same(Calendar.CalendarInfo.Holidays.Single(), Calendar.GetHolidayFromPoint(line1.X, line1.Y))
        Assert.Same(Calendar.CalendarInfo.Notes.Single(), Calendar.GetNoteFromPoint(line2.X, line2.Y))
    End Sub

    <Fact>
    Public Sub RightClickOnAnActivity_EditsThatActivitysAppearance()
        Dim day = DateAt(1, 2)
        Dim appointment = Calendar.CalendarInfo.Appointments.Add(day.AddHours(9), "Dentist")
        ' The appointment added on that day is hit on the cell's first activity line.
        Dim p = CellPoint(1, 2, 1)

        RightClick(p.X, p.Y)
        form.mnuAppointmentAppearance.PerformClick()

        Assert.Same(appointment.Appearance, OpenEditor().propertyGrid.SelectedObject)
        Assert.Equal("Appearance Properties - Appearance for appointment 'Dentist'", OpenEditor().Text)
    End Sub

    <Fact>
    Public Sub DayAndWeekMenus_EditTheLooksOfTheRightClickedDayAndWeek()
        Dim p = CellPoint(3, 5)
        RightClick(p.X, p.Y)
        Dim day = DateAt(3, 5)

        form.mnuDayHeaderAppearance.PerformClick()
        ' The menu must open the header appearance of the day look for that exact date.
        Assert.Same(Calendar.CalendarLook.GetDayLook(day, False).HeaderAppearance, OpenEditor().propertyGrid.SelectedObject)
        OpenEditor().Close()

        form.mnuWeekAppearance.PerformClick()
        ' The week is read from the same point, and its look is found by week number and year.
        Dim week = Calendar.GetWeekFromPoint(p.X, p.Y)
        Assert.Same(Calendar.CalendarLook.GetWeekLook(week.WeekNumber, week.Year.YearNumber).DayAppearance, OpenEditor().propertyGrid.SelectedObject)
    End Sub

    <Fact>
    Public Sub RightClickOnADayOfWeekHeader_EditsThatDayOfTheWeek()
        ' A seventh of the width plus 10, at 5 pixels from the top, lands in a day-of-week header,
        ' where the add items are disabled.
        RightClick(Calendar.ClientSize.Width \ 7 + 10, 5)

        Assert.True(form.mnuDayOfWeekHeaderAppearance.Enabled)
        Assert.False(form.mnuAddAppointment.Enabled)
        form.mnuDayOfWeekAppearance.PerformClick()

        Dim dayOfWeek = Calendar.GetDayOfWeekFromPoint(Calendar.ClientSize.Width \ 7 + 10, 5).DayOfTheWeek
        Assert.Same(Calendar.CalendarLook.DaysOfWeekLook(dayOfWeek).Appearance, OpenEditor().propertyGrid.SelectedObject)
    End Sub

    <Fact>
    Public Sub ViewStyleMenu_SwitchesTheCalendarLook()
        ' Picking a style sets it on the calendar look and leaves only that menu item checked.
        form.mnuViewStyle_Standard.PerformClick()

        Assert.Equal(ViewStyle.Standard, Calendar.CalendarLook.ViewStyle)
        Assert.True(form.mnuViewStyle_Standard.Checked)
        Assert.False(form.mnuViewStyle_Office2003.Checked)

        form.mnuViewStyle_Office2003.PerformClick()

        Assert.Equal(ViewStyle.Office2003, Calendar.CalendarLook.ViewStyle)
    End Sub

End Class
