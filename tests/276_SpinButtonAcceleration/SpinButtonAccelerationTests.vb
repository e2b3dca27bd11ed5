' Tests a form whose car combo, calendar combo and numeric editor use accelerating spin buttons.
' An option set turns acceleration on or off, and a threshold editor sets how soon it starts. Spin
' calls the form's private spin click handler by reflection, and DaysStepped holds the calendar's
' spin button down for a fixed time. Each test builds, shows and closes its own form.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Public Class SpinButtonAccelerationTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub Spin(form As Form, item As SpinButtonItem)
        Dim handler = GetType(Global.SpinButtonAcceleration.SpinButtonAcceleration).GetMethod("spinButton_SpinButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Only the button type is passed; the sender is Nothing.
        handler.Invoke(form, New Object() {Nothing, New SpinButtonClickEventArgs() With {.ButtonType = item}})
    End Sub

    <Fact>
    Public Sub Load_FillsTheCarsAndGivesEveryEditorAcceleratingSpinButtons()
        Dim form As New Global.SpinButtonAcceleration.SpinButtonAcceleration()
        Try
            form.Show()
            Dim combo = Find(Of UltraComboEditor)(form, "ultraComboEditor1")
            Assert.True(combo.Items.Count > 1)
            Assert.Equal(0, combo.SelectedIndex)
            ' The combo must carry exactly one right-side button, and it is a spin button.
            Dim button = DirectCast(combo.ButtonsRight.Cast(Of Object)().Single(), SpinEditorButton)
            Assert.True(button.AccelerationEnabled)
            ' Acceleration starts enabled with a threshold of 5 on each editor.
            Assert.Equal(5, button.AccelerationThreshold)
            Assert.True(Find(Of UltraCalendarCombo)(form, "ultraCalendarCombo1").SpinButtonIntervalSettings.AccelerationEnabled)
            Assert.Equal(5, Find(Of UltraNumericEditor)(form, "ultraNumericEditor1").SpinButtonIntervalSettings.AccelerationThreshold)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ThresholdAndDisableOption_ReachTheEditors_AndTheComboButtonOnItsNextClick()
        Dim form As New Global.SpinButtonAcceleration.SpinButtonAcceleration()
        Try
            form.Show()
            Find(Of UltraNumericEditor)(form, "numThreshold").Value = 9
            ' The threshold reaches the calendar combo at once, without any spin.
            Assert.Equal(9, Find(Of UltraCalendarCombo)(form, "ultraCalendarCombo1").SpinButtonIntervalSettings.AccelerationThreshold)

            ' Index 1 turns acceleration off and greys out the threshold group.
            Find(Of UltraOptionSet)(form, "osSpinButtonAcceleration").CheckedIndex = 1
            Assert.False(Find(Of UltraNumericEditor)(form, "ultraNumericEditor1").SpinButtonIntervalSettings.AccelerationEnabled)
            Assert.False(Find(Of Control)(form, "gbxAccelerationThreshold").Enabled)

            Dim combo = Find(Of UltraComboEditor)(form, "ultraComboEditor1")
            Dim button = DirectCast(combo.ButtonsRight.Cast(Of Object)().Single(), SpinEditorButton)
            ' The combo button's acceleration settings show up only after the next spin click,
            ' which applies both the disabled state and the threshold of 9.
            Spin(form, SpinButtonItem.NextItem)
            Assert.False(button.AccelerationEnabled)
            Assert.Equal(9, button.AccelerationThreshold)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SpinningTheCombo_StepsThroughTheCars_AndWrapsAtBothEnds()
        Dim form As New Global.SpinButtonAcceleration.SpinButtonAcceleration()
        Try
            form.Show()
            Dim combo = Find(Of UltraComboEditor)(form, "ultraComboEditor1")
            Dim count = combo.Items.Count
            ' Going back from the first car wraps to the last, and going forward from the last
            ' wraps to the first.
            Spin(form, SpinButtonItem.PreviousItem)
            Assert.Same(combo.Items(count - 1), combo.SelectedItem)
            Spin(form, SpinButtonItem.NextItem)
            Assert.Same(combo.Items(0), combo.SelectedItem)
            Spin(form, SpinButtonItem.NextItem)
            Assert.Same(combo.Items(1), combo.SelectedItem)
        Finally
            form.Close()
        End Try
    End Sub

    ' Holds the calendar combo's upper spin button for 800 ms and gives the number of days it stepped.
    Private Shared Function DaysStepped(calendar As UltraCalendarCombo) As Integer
        ' The strip is found by its type name and its protected mouse handlers are called by
        ' reflection, so a press and release act as real mouse input.
        Dim strip = calendar.Controls.Cast(Of Control)().Single(Function(c) c.GetType().Name = "SpinButtonsStrip")
        Dim start = CDate(calendar.Value)
        Dim raise = Sub(name As String) strip.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(strip, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)})
        raise("OnMouseDown")
        Dim watch = Diagnostics.Stopwatch.StartNew()
        ' DoEvents lets the spin repeat timer tick while the button is held; the short sleep keeps
        ' the loop from spinning idle.
        While watch.ElapsedMilliseconds < 800
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
        raise("OnMouseUp")
        ' Each repeat steps the date by one day, so the day difference counts the repeats.
        Return CInt((CDate(calendar.Value) - start).TotalDays)
    End Function

    <Fact>
    Public Sub HoldingASpinButton_Repeats_AndFasterWithAccelerationEnabled()
        Dim form As New Global.SpinButtonAcceleration.SpinButtonAcceleration()
        Try
            form.Show()
            Dim calendar = Find(Of UltraCalendarCombo)(form, "ultraCalendarCombo1")
            ' The first hold runs with acceleration on, as it is at load.
            Dim fast = DaysStepped(calendar)
            Find(Of UltraOptionSet)(form, "osSpinButtonAcceleration").CheckedIndex = 1
            Dim slow = DaysStepped(calendar)
            ' Without acceleration, 800 ms of holding gives 3 to 6 steps; with it there must be
            ' more than 5 extra, e.g. slow 4 needs fast at least 10.
            Assert.InRange(slow, 3, 6)
            Assert.True(fast > slow + 5, fast & " vs " & slow)
        Finally
            form.Close()
        End Try
    End Sub

End Class
