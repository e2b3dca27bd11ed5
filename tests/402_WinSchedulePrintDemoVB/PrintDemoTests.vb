' Drives the demo's MainDialog and its first CalendarInfoDialog child through reflection. Member
' reads designer controls, ClickTool calls a form's private tbMain_ToolClick, and Run shows the
' main form, pumps messages once, hands both forms to a test and closes the main form afterwards.
' The tests cover calendar options, the owner tree, view and action tools, saved print style
' settings, the status bar (with Caps Lock set through X11) and the Define Print Styles dialog.
' The assembly attribute makes all tests run one after another.
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports WinSchedule_Print_Demo_VB
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Member, ClickTool and Run are Friend, and the other test classes of the project call them
''' through this class.
''' </summary>
Public Class PrintDemoTests

    ''' <summary>
    ''' Public is included so Member also finds public properties such as the controls' WithEvents
    ''' wrappers.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ' A designer field of the form (a WithEvents field is a property over a hidden field).
    Friend Shared Function Member(Of T)(owner As Object, name As String) As T
        Dim prop = owner.GetType().GetProperty(name, Flags)
        ' A property is tried first. If the name is neither a property nor a field, GetField
        ' returns Nothing and the call fails.
        If prop IsNot Nothing Then Return DirectCast(prop.GetValue(owner), T)
        Return DirectCast(owner.GetType().GetField(name, Flags).GetValue(owner), T)
    End Function

    ' Clicks the tool of the form's toolbars manager (its ToolClick handler).
    Friend Shared Sub ClickTool(form As Form, key As String, Optional checked As Boolean? = Nothing)
        Dim manager = Member(Of UltraToolbarsManager)(form, "tbMain")
        Dim tool = manager.Tools(key)
        ' The state is set only when a value is passed, and it is set before the handler runs so
        ' the handler reads the new state. A tool that is not a StateButtonTool fails this cast.
        If checked.HasValue Then DirectCast(tool, StateButtonTool).Checked = checked.Value
        form.GetType().GetMethod("tbMain_ToolClick", Flags).Invoke(form, {manager, New ToolClickEventArgs(tool)})
    End Sub

    Friend Shared Sub Run(test As Action(Of MainDialog, CalendarInfoDialog))
        Dim form As New MainDialog()
        Try
            form.Show()
            ' Pending messages run before MdiChildren(0) is read, so the child created at startup
            ' is there.
            Application.DoEvents()
            test(form, DirectCast(form.MdiChildren(0), CalendarInfoDialog))
        Finally
            ' Closing in Finally keeps a failed assert from leaving the form open for the next
            ' test.
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Start_OpensACalendarAndFillsTheOptions()
        Run(Sub(main, child)
                Assert.Same(child.CalendarInfo, DirectCast(main.ActiveMdiChild, CalendarInfoDialog).CalendarInfo)
                ' The combo holds one entry more than the seven days: for example, 8 items minus 1
                ' gives 7.
                Assert.Equal(7, Member(Of UltraComboEditor)(main, "cboFirstDayOfWeek").Items.Count - 1)
                Assert.True(Member(Of UltraExplorerBar)(main, "expNavigator").Groups("Options").Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ViewMenu_HidesAndShowsTheNavigationPaneAndStatusBar()
        Run(Sub(main, child)
                ClickTool(main, "ShowNavigationPane", False)
                Assert.False(Member(Of UltraExplorerBar)(main, "expNavigator").Visible)
                Assert.False(Member(Of Splitter)(main, "splitterExplorerBar").Visible)
                ClickTool(main, "ShowStatusBar", False)
                Assert.False(Member(Of UltraStatusBar)(main, "sbMain").Visible)
                ' Only the pane is shown again, so the status bar stays hidden for the rest of
                ' this test.
                ClickTool(main, "ShowNavigationPane", True)
                Assert.True(Member(Of UltraExplorerBar)(main, "expNavigator").Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Options_GoToTheActiveCalendar()
        Run(Sub(main, child)
                ' Only the combo's Value is set, with no handler invoked, so the change reaches
                ' CalendarInfo through the combo's own events.
                Member(Of UltraComboEditor)(main, "cboFirstDayOfWeek").Value = FirstDayOfWeek.Wednesday
                Assert.Equal(FirstDayOfWeek.Wednesday, child.CalendarInfo.FirstDayOfWeek)
                Member(Of UltraComboEditor)(main, "cboFirstWeekOfYear").Value = Globalization.CalendarWeekRule.FirstFourDayWeek
                Assert.Equal(Globalization.CalendarWeekRule.FirstFourDayWeek, child.CalendarInfo.WeekRule)
                Dim allDay = Member(Of UltraCheckEditor)(main, "chkAllowAllDayEvents")
                ' Toggling rather than setting a fixed value makes the check work whatever the
                ' starting state is.
                allDay.Checked = Not allDay.Checked
                Assert.Equal(allDay.Checked, child.CalendarInfo.AllowAllDayEvents)
            End Sub)
    End Sub

    <Fact>
    Public Sub OwnerList_FollowsTheCalendarsOwners_AndItsChecksShowOrHideThem()
        Run(Sub(main, child)
                ' Adding the owner to CalendarInfo is enough for a tree node keyed "ann" and
                ' showing the owner's name to appear.
                Dim owner = child.CalendarInfo.Owners.Add("ann", "Ann")
                Dim tree = Member(Of UltraTree)(main, "treCalendarList")
                Dim node = tree.GetNodeByKey("ann")
                Assert.Equal("Ann", node.Text)
                node.CheckedState = CheckState.Unchecked
                ' Setting CheckedState alone does not run the form's handler here, so AfterCheck
                ' is invoked by hand with the node.
                main.GetType().GetMethod("treCalendarList_AfterCheck", Flags).Invoke(main, {tree, New NodeEventArgs(node)})
                Assert.False(owner.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub MyCalendars_ListsTheGeneratedOwners_EachWithAppointments()
        Run(Sub(main, child)
                Dim tree = Member(Of UltraTree)(main, "treCalendarList")
                ' There are 21 nodes, and index 20 reads "Owner 20". The loop starts at 1, so node
                ' 0 is not checked for appointments.
                Assert.Equal(21, tree.Nodes.Count)
                Assert.Equal("Owner 20", tree.Nodes(20).Text)
                For i = 1 To tree.Nodes.Count - 1
                    Dim owner = child.CalendarInfo.Owners(tree.Nodes(i).Key)
                    ' Each other node's owner must have at least one appointment between a month
                    ' ago and twelve months ahead.
                    Assert.NotEmpty(child.CalendarInfo.GetAppointmentsInRange(Date.Today.AddMonths(-1), Date.Today.AddMonths(12), owner))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub CalendarTools_SwitchTheViewAndTheTimeSlots()
        Run(Sub(main, child)
                Dim tabs = Member(Of UltraTabControl)(child, "tabCalendarControls")
                ClickTool(child, "CalendarWeek", True)
                Assert.Equal("WeekView", tabs.SelectedTab.Key)
                ClickTool(child, "CalendarMonth", True)
                Assert.Equal("MonthViewSingle", tabs.SelectedTab.Key)
                ClickTool(child, "ActionTimeSlot15Minutes", True)
                Assert.Equal(TimeSlotInterval.FifteenMinutes, Member(Of UltraDayView)(child, "ultraDayView1").TimeSlotInterval)
            End Sub)
    End Sub

    <Fact>
    Public Sub ActionTools_AddANoteAndGoToToday()
        Run(Sub(main, child)
                ClickTool(child, "GoToToday")
                ' Only the date part is compared, so any time of day on ActiveDay still passes.
                Assert.Equal(Date.Today, child.CalendarInfo.ActiveDay.Date)
                ' The count is taken before the click, so one click must add exactly one note.
                Dim notes = child.CalendarInfo.Notes.Count
                ClickTool(child, "ActionAddNote")
                Assert.Equal(notes + 1, child.CalendarInfo.Notes.Count)
                ClickTool(child, "ViewShowWeekNumbers", True)
                Assert.True(Member(Of UltraMonthViewMulti)(child, "ultraMonthViewMulti1").WeekNumbersVisible)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewAppointment_BeforeADateIsClicked_OpensTheDialogOnToday()
        Run(Sub(main, child)
                Dim asked As Appointment = Nothing
                ' The handler keeps the proposed appointment and cancels the dialog, so no modal
                ' window blocks the test.
                AddHandler child.CalendarInfo.BeforeDisplayAppointmentDialog, Sub(s, e)
                                                                                  asked = e.Appointment
                                                                                  e.Cancel = True
                                                                              End Sub
                ClickTool(child, "ActionAddAppointment")
                ' No date was clicked since Run opened the forms, so the proposed start falls on
                ' today.
                Assert.Equal(Date.Today, asked.StartDateTime.Date)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitTool_ClosesTheProgram()
        ' Run is not used here, because the exit tool itself closes the form.
        Dim form As New MainDialog()
        form.Show()
        ClickTool(form, "ExitApplication")
        ' Either a disposed or a merely hidden form counts as closed.
        Assert.True(form.IsDisposed OrElse Not form.Visible)
    End Sub

    <Fact>
    Public Sub SavedPrintStyleSettings_AreLoadedBack_AndDeletingThemRestoresTheDefaults()
        Using document As New UltraSchedulePrintDocument()
            document.ExcludeNonWorkingDays = True
            document.Footer.TextCenter = "saved"
            Utilities.SavePrintStyleSettings(document, SchedulePrintStyle.Weekly)
            ' Reset clears the changed properties, so the next asserts pass only through
            ' LoadSavedPrintStyleSettings.
            document.Reset()
            Utilities.LoadSavedPrintStyleSettings(document, SchedulePrintStyle.Weekly)
            Assert.True(document.ExcludeNonWorkingDays)
            Assert.Equal("saved", document.Footer.TextCenter)
            Utilities.DeleteSavedPrintStyleSettings(SchedulePrintStyle.Weekly)
            ' With the saved settings deleted, loading gives the defaults: ExcludeNonWorkingDays
            ' off and PrintStyle set to the requested Weekly.
            Utilities.LoadSavedPrintStyleSettings(document, SchedulePrintStyle.Weekly)
            Assert.False(document.ExcludeNonWorkingDays)
            Assert.Equal(SchedulePrintStyle.Weekly, document.PrintStyle)
        End Using
    End Sub

    ''' <summary>
    ''' These Xlib calls require an X display, so this test runs only under X11 on a system with
    ''' libX11.so.6.
    ''' </summary>
    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XkbLockModifiers Lib "libX11.so.6" (display As IntPtr, device As UInteger, affect As UInteger, values As UInteger) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer

    ' Locks or unlocks Caps Lock on the X display the tests run in, as pressing the key does.
    Private Shared Sub SetCapsLock(locked As Boolean)
        ' Under Xlib, a null name opens the display named by the DISPLAY environment variable.
        Dim display = XOpenDisplay(IntPtr.Zero)
        ' &H100 is XkbUseCoreKbd and 2 is LockMask: affect selects the Lock modifier, and a value
        ' of 2 locks it while 0 unlocks it.
        XkbLockModifiers(display, &H100UI, 2UI, If(locked, 2UI, 0UI))
        XCloseDisplay(display)
    End Sub

    <Fact>
    Public Sub StatusBar_ShowsCapsWhileLocked_AProgressBar_AndAZoomSlider()
        Run(Sub(main, child)
                Dim bar = Member(Of UltraStatusBar)(main, "sbMain")
                SetCapsLock(True)
                Try
                    ' The unlock in Finally runs even if this assert fails, so Caps Lock is not
                    ' left on for the machine.
                    Assert.Equal("CAPS", bar.Panels(1).DisplayText)
                Finally
                    SetCapsLock(False)
                End Try
                Assert.Equal("", bar.Panels(1).DisplayText)
                ' The bar is refreshed before its hosted ProgressBar and TrackBar controls are
                ' read.
                bar.Refresh()
                Assert.Equal(0, bar.Controls.OfType(Of ProgressBar)().Single().Value)
                ' Panel 3 shows the same 0 as the progress bar, as "0%".
                Assert.Equal("0%", bar.Panels(3).DisplayText)
                Dim slider = bar.Controls.OfType(Of TrackBar)().Single()
                Assert.Equal("100%", bar.Panels(4).DisplayText)
                ' One LargeChange step moves panel 4 from "100%" to "150%".
                slider.Value += slider.LargeChange
                Assert.Equal("150%", bar.Panels(4).DisplayText)
            End Sub)
    End Sub

    <Fact>
    Public Sub DefinePrintStyles_ListsTheStyles_AndEditRequestsTheSelectedOne()
        Using document As New UltraSchedulePrintDocument()
            ' The dialog is built over a bare print document, with no main form involved.
            Dim dialog As New DefinePrintStylesDialog(document)
            Try
                dialog.Show()
                Dim tree = Member(Of UltraTree)(dialog, "trePrintStyles")
                Assert.Equal(7, tree.Nodes.Count)
                ' Of the seven nodes, index 2 is the Monthly style.
                Dim monthly = tree.Nodes(2)
                tree.SelectedNodes.Clear()
                tree.SelectedNodes.Add(monthly)
                ' The selection is replaced and the private AfterSelect handler is invoked
                ' directly, so SelectedPrintStyle and btnEdit follow it.
                dialog.GetType().GetMethod("trePrintStyles_AfterSelect", Flags).Invoke(dialog, {tree, New SelectEventArgs(tree.SelectedNodes)})
                Assert.Equal(SchedulePrintStyle.Monthly, dialog.SelectedPrintStyle)
                Assert.True(Member(Of Infragistics.Win.Misc.UltraButton)(dialog, "btnEdit").Enabled)
                Member(Of Infragistics.Win.Misc.UltraButton)(dialog, "btnEdit").PerformClick()
                ' Clicking Edit only records the request on the dialog, which the test reads from
                ' WasEditRequested.
                Assert.True(dialog.WasEditRequested)
            Finally
                dialog.Close()
            End Try
        End Using
    End Sub

End Class
