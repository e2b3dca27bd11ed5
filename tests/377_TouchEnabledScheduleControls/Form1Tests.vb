' Drives the touch-enabled schedule sample's Form1 through its tabs, buttons and private members.
' Each test gets a freshly shown form. The constructor supplies any missing images: PNGs drawn as
' blank bitmaps, and the icon copied from a FormImages folder beside the test assembly. Dispose
' deletes only what it added. Private fields, handlers and Control's protected mouse methods are
' reached by reflection with Instance, which covers public and non-public members. Parallel runs
' are turned off for the assembly, so no two fixtures create or delete the shared image files at
' once.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraMessageBox
Imports Infragistics.Win.UltraWinSchedule
Imports TouchEnabledScheduleControls
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IDisposable

    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private ReadOnly form As Form1
    Private ReadOnly images As String = Path.GetFullPath(Application.ExecutablePath & "/../../../../Images")
    Private ReadOnly made As New List(Of String)

    ' The form reads its icon and alert button images from Images/ four folders above the running
    ' exe's path; under the test runner that is beside the runner's package, so the test puts
    ' images there while it runs.
    Public Sub New()
        Directory.CreateDirectory(images)
        ' The .ico is copied rather than drawn, because Bitmap.Save here writes PNG data; the
        ' button images only need to be loadable PNGs.
        For Each name In {"Open.png", "Snooze.png", "Dismiss.png", "IGIcon.ico"}
            Dim image = Path.Combine(images, name)
            If Not File.Exists(image) Then
                made.Add(image)
                If name.EndsWith(".ico") Then
                    File.Copy(Path.Combine(Path.GetDirectoryName(GetType(Form1Tests).Assembly.Location), "FormImages", name), image)
                Else
                    Using b As New Bitmap(4, 4)
                        b.Save(image, Imaging.ImageFormat.Png)
                    End Using
                End If
            End If
        Next
        form = New Form1()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        For Each image In made
            File.Delete(image)
        Next
    End Sub

    ''' <summary>
    ''' Reads an instance field of the form and casts it to T; a misspelt name makes GetField return
    ''' Nothing and GetValue throw.
    ''' </summary>
    Private Function Field(Of T)(name As String) As T
        Return DirectCast(GetType(Form1).GetField(name, Instance).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Selects the tab and pumps messages so the page is showing before the button is clicked.
    ''' </summary>
    Private Sub ClickOnTab(tab As Integer, button As UltraButton)
        form.UltraTabControl1.SelectedTab = form.UltraTabControl1.Tabs(tab)
        Application.DoEvents()
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        ' The provider starts enabled, so one click disables it and the caption then names the
        ' action the next click takes.
        form.btnEnableTouch.PerformClick()
        Assert.False(form.UltraTouchProvider1.Enabled)
        Assert.Equal("Enable Touch", form.btnEnableTouch.Text)
        form.btnEnableTouch.PerformClick()
        Assert.Equal("Disable Touch", form.btnEnableTouch.Text)
    End Sub

    ''' <summary>Presses the left button at the first height, moves to the second and lets go (a swipe).</summary>
    Private Shared Sub Drag(control As Control, fromY As Integer, toY As Integer)
        ' Each tuple pairs a protected Control method with the Y to send; X stays 200 and the left
        ' button is used throughout, so down, move and up make one vertical drag.
        For Each e In {("OnMouseDown", fromY), ("OnMouseMove", toY), ("OnMouseUp", toY)}
            GetType(Control).GetMethod(e.Item1, Instance).Invoke(control, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 200, e.Item2, 0)})
        Next
    End Sub

    <Fact>
    Public Sub ASwipeOnTheDayView_ScrollsItsSlotsUnderTouch_AndSelectsThemWithoutTouch()
        Dim day = form.UltraDayView1
        ' Dragging up from 400 to 100 under touch scrolls later slots into view, so the first
        ' visible slot ends up past 7:00.
        Drag(day, 400, 100)
        Dim top = day.FirstVisibleTimeSlot.StartTime
        Assert.True(top.TimeOfDay > TimeSpan.FromHours(7))
        ' With touch off, a drag must leave the scroll position where it was and select slots
        ' instead, here more than an hour of them.
        form.btnEnableTouch.PerformClick()
        Drag(day, 100, 200)
        Assert.Equal(top, day.FirstVisibleTimeSlot.StartTime)
        Assert.True(day.SelectedTimeSlotRange.EndDateTime - day.SelectedTimeSlotRange.StartDateTime > TimeSpan.FromHours(1))
    End Sub

    <Fact>
    Public Sub DesktopAlertButton_ThenTheReminder_ShowsTheAlertOfTheAppointment()
        ClickOnTab(5, form.btnShowDesktopAlert)
        Dim appointment = Field(Of Appointment)("_appointment")
        Assert.True(appointment.Reminder.Enabled)
        ' The click also fills _windowInfo, whose caption is expected to be the appointment's
        ' subject.
        Assert.Equal("Team meeting", Field(Of UltraDesktopAlertShowWindowInfo)("_windowInfo").Caption)
        Dim e As New CancelableAppointmentEventArgs(appointment)
        ' Calls the reminder-dialog handler directly; Cancel set afterwards means the built-in
        ' reminder dialog is suppressed for this appointment.
        GetType(Form1).GetMethod("UltraCalendarInfo1BeforeDisplayReminderDialog", Instance).Invoke(form, {form.UltraCalendarInfo1, e})
        Assert.True(e.Cancel)
    End Sub

    <Fact>
    Public Sub ADueReminder_ShowsTheDesktopAlertOnItsOwn()
        ClickOnTab(5, form.btnShowDesktopAlert)
        Dim appointment = Field(Of Appointment)("_appointment")
        ' The minute to its start has passed.
        appointment.StartDateTime = DateTime.Now
        Dim open = DirectCast(GetType(UltraDesktopAlert).GetField("openWindows", Instance).GetValue(form.UltraDesktopAlert1), IEnumerable(Of UltraDesktopAlertWindowInfo))
        ' Polls for up to three seconds while pumping messages; Single then fails if no alert
        ' opened or if more than one did.
        Dim until = DateTime.Now.AddSeconds(3)
        While Not open.Any() AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Assert.Same(appointment, open.Single().Data)
    End Sub

    <Fact>
    Public Sub MessageBoxButton_ShowsTheStyledMessageBox()
        Dim titles As New List(Of String)
        ' A WinForms timer ticks on the UI thread, so it still fires while the modal message box
        ' pumps messages. It records and closes every form but the main one; without it
        ' PerformClick would never return.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                        titles.Add(open.Text)
                                        open.Close()
                                    Next
                                End Sub
        Try
            closer.Start()
            ClickOnTab(6, form.btnShowMessageBox)
        Finally
            closer.Stop()
        End Try
        Dim info = Field(Of UltraMessageBoxInfo)("_messageinfo")
        Assert.Equal("Touch Enabled Message Box", info.Caption)
        Assert.NotNull(info.FooterAppearance.Image)
        Assert.Contains("Touch Enabled Message Box", titles)
    End Sub
End Class
