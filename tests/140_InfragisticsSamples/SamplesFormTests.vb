' Tests the zoom sample form by reaching its non-public control properties through reflection,
' setting one control and asserting on the others. Run shows a new form and pumps messages so Load
' has run, hands the form to the test, and closes it afterwards. Member and Panel fetch a control
' by property name, or the ZoomProperties of a zoom panel. The tests expect the slider value to be
' the percent of the active panel's zoom factor, the selected tab to choose the active panel, and
' a validated max-zoom value to reach the slider and every panel. Protected handlers such as
' OnLeave and OnValidating are invoked directly, so no focus change is needed.
Imports System.ComponentModel
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

Public Class SamplesFormTests

    ''' <summary>
    ''' The controls are non-public instance properties, so both flags are needed. The same flags
    ''' also find the protected OnLeave, OnValidating and WndProc methods used below.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' A misspelt name makes GetProperty return Nothing, so GetValue fails with a
    ''' NullReferenceException. A control of another type makes DirectCast throw
    ''' InvalidCastException.
    ''' </summary>
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form, Nothing), T)
    End Function

    Private Shared Sub Run(test As Action(Of SamplesForm))
        Dim form As New SamplesForm()
        Try
            ' Show creates the handles and raises Load. DoEvents then runs the queued messages
            ' before any assertion.
            form.Show()
            Application.DoEvents()
            test(form)
        Finally
            ' Closing in Finally keeps a failed assertion from leaving the form open for the next
            ' test.
            form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' ZoomProperties holds the zoom factor, its maximum and the two mouse options that these tests
    ''' check.
    ''' </summary>
    Private Shared Function Panel(form As SamplesForm, name As String) As ZoomProperties
        Return Member(Of UltraZoomPanel)(form, name).ZoomProperties
    End Function

    <Fact>
    Public Sub Load_GivesEveryPanelTheMaximum_AndTheGridPanelTheChecks()
        Run(Sub(form)
                For Each name In {"uzpGrid", "uzpDay", "uzpWeek", "uzpMonth", "uzpTree"}
                    ' A MaxZoomFactor of 3.0 matches the slider's MaxValue of 300, which is a
                    ' percent: 300 / 100 = 3.0.
                    Assert.Equal(3.0F, Panel(form, name).MaxZoomFactor)
                Next
                Dim slider = Member(Of UltraTrackBar)(form, "utbZoomFactor")
                Assert.Equal(300, slider.MaxValue)
                Assert.Equal(15, slider.LargeChange)
                ' Only the grid panel is expected to take the checked mouse options, because its
                ' tab is active at start. The tree panel keeps panning off.
                Assert.True(Panel(form, "uzpGrid").AllowZoomingWithMouseWheel)
                Assert.True(Panel(form, "uzpGrid").AllowPanningWithMouse)
                Assert.False(Panel(form, "uzpTree").AllowPanningWithMouse)
            End Sub)
    End Sub

    <Fact>
    Public Sub Slider_ZoomsTheActivePanelsGrid_AndShowsThePercent()
        Run(Sub(form)
                ' The slider works in percent, so 150 sets the active grid panel's zoom factor to
                ' 150 / 100 = 1.5.
                Member(Of UltraTrackBar)(form, "utbZoomFactor").Value = 150
                Assert.Equal(1.5F, Panel(form, "uzpGrid").ZoomFactor)
                Dim uzp = Member(Of UltraZoomPanel)(form, "uzpGrid")
                ' The grid's font is expected to scale with the zoom, compared to two decimal
                ' places.
                Assert.Equal(uzp.Font.Size * 1.5, Member(Of Control)(form, "ugdMyGrid").Font.Size, 2)
                ' 900 by 720 is the grid's size at 1.5, which means a designed size of 600 by 480.
                Assert.Equal(New Size(900, 720), Member(Of Control)(form, "ugdMyGrid").Size)
                ' The P0 format multiplies by 100 and follows the current culture. Building the
                ' expected text with the same format keeps the test independent of culture.
                Assert.Equal(String.Format("Zoom: {0:P0}", 1.5F), Member(Of UltraLabel)(form, "ulbZoomFactor").Text)
                ' The tree panel is not active, so the slider leaves it at its starting factor.
                Assert.Equal(1.0F, Panel(form, "uzpTree").ZoomFactor)
            End Sub)
    End Sub

    <Fact>
    Public Sub PanelZoomedByItself_MovesTheSlider()
        Run(Sub(form)
                ' This is the reverse direction: a zoom set on the panel itself moves the slider
                ' to 2.0 × 100 = 200.
                Panel(form, "uzpGrid").ZoomFactor = 2.0F
                Assert.Equal(200, Member(Of UltraTrackBar)(form, "utbZoomFactor").Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangingTabs_MakesThatTabsPanelActive_AndTheSliderFollowsIt()
        Run(Sub(form)
                ' The tree panel's zoom is set while its tab is hidden. Selecting the tab should
                ' then move the slider to 120 and uncheck drag-pan, because panning on that panel
                ' is off since Load.
                Panel(form, "uzpTree").ZoomFactor = 1.2F
                Dim main = Member(Of UltraTabControl)(form, "utcMain")
                main.SelectedTab = main.Tabs("UltraTree")
                Assert.Equal(120, Member(Of UltraTrackBar)(form, "utbZoomFactor").Value)
                Assert.False(Member(Of UltraCheckEditor)(form, "uceDragPan").Checked)
                ' Once the tree panel is active, slider changes reach it: 250 gives 2.5.
                Member(Of UltraTrackBar)(form, "utbZoomFactor").Value = 250
                Assert.Equal(2.5F, Panel(form, "uzpTree").ZoomFactor)
                ' The schedule tab holds a tab control of its own: its active tab's panel becomes active.
                main.SelectedTab = main.Tabs("UltraSchedule")
                ' The day panel gets 1.1, so the inner schedule tab control is expected to start
                ' on the day view.
                Member(Of UltraTrackBar)(form, "utbZoomFactor").Value = 110
                Assert.Equal(1.1F, Panel(form, "uzpDay").ZoomFactor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Checks_SetWheelZoomAndDragPanningOfTheActivePanel()
        Run(Sub(form)
                ' The grid is the active panel here, so unticking both editors should turn off
                ' both of its mouse options.
                Member(Of UltraCheckEditor)(form, "uceMouseWheel").Checked = False
                Member(Of UltraCheckEditor)(form, "uceDragPan").Checked = False
                Assert.False(Panel(form, "uzpGrid").AllowZoomingWithMouseWheel)
                Assert.False(Panel(form, "uzpGrid").AllowPanningWithMouse)
            End Sub)
    End Sub

    <Fact>
    Public Sub IncrementEditors_SetTheSliderStepsWhenLeft()
        Run(Sub(form)
                Dim major = Member(Of UltraNumericEditor)(form, "uneMajorZoom")
                major.Value = 30
                ' Setting Value alone does not reach the slider. The editor's Leave applies it, so
                ' the protected OnLeave is invoked on the editor itself.
                GetType(Control).GetMethod("OnLeave", Flags).Invoke(major, New Object() {EventArgs.Empty})
                Dim minor = Member(Of UltraNumericEditor)(form, "uneMinorZoom")
                minor.Value = 3
                GetType(Control).GetMethod("OnLeave", Flags).Invoke(minor, New Object() {EventArgs.Empty})
                ' The major editor feeds LargeChange and the minor editor feeds SmallChange.
                Assert.Equal(30, Member(Of UltraTrackBar)(form, "utbZoomFactor").LargeChange)
                Assert.Equal(3, Member(Of UltraTrackBar)(form, "utbZoomFactor").SmallChange)
            End Sub)
    End Sub

    ''' <summary>
    ''' Validate sets the max-zoom editor, raises Validating through OnValidating with a fresh
    ''' CancelEventArgs, and returns Cancel. True means the form refused the value.
    ''' </summary>
    Private Shared Function Validate(form As SamplesForm, value As Integer) As Boolean
        Dim editor = Member(Of UltraNumericEditor)(form, "uneMaxZoom")
        editor.Value = value
        Dim e As New CancelEventArgs()
        GetType(Control).GetMethod("OnValidating", Flags).Invoke(editor, New Object() {e})
        Return e.Cancel
    End Function

    <Fact>
    Public Sub MaxZoomEditor_GivesTheSliderAndPanelsTheNewMaximum()
        Run(Sub(form)
                Assert.False(Validate(form, 250))
                Assert.Equal(250, Member(Of UltraTrackBar)(form, "utbZoomFactor").MaxValue)
                Assert.Equal(2.5F, Panel(form, "uzpMonth").MaxZoomFactor)
            End Sub)
    End Sub

    <Fact>
    Public Sub MaxZoomBelowAPanelsZoom_BringsItDown_SoItsTabOpens()
        Run(Sub(form)
                ' This zooms the grid panel to 1.12 while it is active. The tree tab is then
                ' selected, so the lowered maximum has to reach a panel that is not active.
                Member(Of UltraTrackBar)(form, "utbZoomFactor").Value = 112
                Dim main = Member(Of UltraTabControl)(form, "utcMain")
                main.SelectedTab = main.Tabs("UltraTree")
                Assert.False(Validate(form, 100))
                main.SelectedTab = main.Tabs("UltraGrid")
                Assert.Equal(1.0F, Panel(form, "uzpGrid").ZoomFactor)
                ' Back on the grid tab, the clamped zoom of 1.0 shows as 100, the slider's new
                ' maximum.
                Assert.Equal(100, Member(Of UltraTrackBar)(form, "utbZoomFactor").Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub MaxZoomEditor_ShowsThePercentMask_AndTakesThreeTypedDigitsAtMost()
        Run(Sub(form)
                Dim editor = Member(Of UltraNumericEditor)(form, "uneMaxZoom")
                ' The editor displays its value with a percent mask, so 300 shows as "300%".
                Assert.Equal("300%", editor.Text)
                ' Each character reaches the editor's box as the keyboard sends it (WM_CHAR); the box puts in what isn't refused.
                Dim box = editor.Controls.OfType(Of TextBox)().Single()
                ' Selecting all lets the first typed character replace the whole text.
                box.SelectAll()
                For Each c In "1500"
                    ' WndProc is protected on TextBox. The message's wParam carries the character
                    ' code, and the fourth digit of "1500" is expected to be refused.
                    GetType(TextBox).GetMethod("WndProc", Flags).Invoke(box, New Object() {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
                Next
                Assert.Equal("150%", editor.Text)
                ' Typing does not reach the slider. The Validating handler applies 150.
                Dim e As New CancelEventArgs()
                GetType(Control).GetMethod("OnValidating", Flags).Invoke(editor, New Object() {e})
                Assert.Equal(150, Member(Of UltraTrackBar)(form, "utbZoomFactor").MaxValue)
            End Sub)
    End Sub

    <Fact>
    Public Sub MaxZoomBelowHundred_IsRefusedWithAMessage()
        Run(Sub(form)
                ' The refusal shows a message box; a timer closes it so the test goes on.
                Dim closer As New Timer() With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            ' ToList copies the open forms first, since setting
                                            ' DialogResult closes a modal box and would change
                                            ' Application.OpenForms during enumeration. The form
                                            ' under test is skipped.
                                            For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                If open IsNot form Then open.DialogResult = DialogResult.OK
                                            Next
                                        End Sub
                closer.Start()
                Try
                    ' 50 is below 100, so Validate should return True, with Cancel set by the
                    ' form.
                    Assert.True(Validate(form, 50))
                Finally
                    ' Disposing the timer stops it from closing dialogs in later tests.
                    closer.Dispose()
                End Try
                ' A refused value leaves both the slider's 300 and the panels' 3.0 unchanged.
                Assert.Equal(300, Member(Of UltraTrackBar)(form, "utbZoomFactor").MaxValue)
                Assert.Equal(3.0F, Panel(form, "uzpGrid").MaxZoomFactor)
                ' A valid value again, or closing the form validates the editor and refuses once more.
                Member(Of UltraNumericEditor)(form, "uneMaxZoom").Value = 300
            End Sub)
    End Sub

End Class
