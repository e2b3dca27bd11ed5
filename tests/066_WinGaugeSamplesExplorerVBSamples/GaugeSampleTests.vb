' Tests sample forms of a gauge samples explorer, reaching their designer fields and private
' handlers through reflection. One test starts the built launcher as a separate mono process. The
' others show a sample form, change its editors or call its Paint and Tick handlers, and check the
' gauge's scales, needle, ranges, dial and response settings. Member, Gauge and Needle lead from a
' form to its UltraGauge and to the first needle of its first radial gauge.
Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports Infragistics.UltraGauge.Resources
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGauge
Imports WinGaugeSamplesExplorerVB.Samples
Imports Xunit

Public Class GaugeSampleTests

    ''' <summary>
    ''' Public is included along with NonPublic so Member finds a member whatever its access.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ' A designer field of the form (a WithEvents field is a property over a hidden field).
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Dim prop = form.GetType().GetProperty(name, Flags)
        ' Without a property of that name, the field is read. A name that is neither makes
        ' GetField return Nothing, and the call then fails with a NullReferenceException.
        If prop IsNot Nothing Then Return DirectCast(prop.GetValue(form), T)
        Return DirectCast(form.GetType().GetField(name, Flags).GetValue(form), T)
    End Function

    Private Shared Function Gauge(form As Form) As UltraGauge
        Return Member(Of UltraGauge)(form, "ultraGauge1")
    End Function

    Private Shared Function Needle(form As Form) As RadialGaugeNeedle
        ' Assumes the first gauge is a RadialGauge and that its first scale's first marker is a
        ' needle; DirectCast throws otherwise.
        Return DirectCast(DirectCast(Gauge(form).Gauges(0), RadialGauge).Scales(0).Markers(0), RadialGaugeNeedle)
    End Function

    ' The preset galleries find their presets beside the entry exe (Assembly.GetEntryAssembly), which a test
    ' runner's domain has not got; so the start (the launcher of the samples) is run as the program itself and must
    ' still be running, its presets beside it, after a few seconds.
    <Fact>
    Public Sub Start_OpensTheLauncher_WithThePresets()
        ' The built sample in Samples/bin (its presets are copied beside its folder), not the test's copy.
        Dim testFolder = Path.GetDirectoryName(GetType(GaugeSampleTests).Assembly.Location)
        ' The path climbs three folders from the test output to reach Samples/bin and the sample's
        ' exe.
        Dim exe = Path.GetFullPath(Path.Combine(testFolder, "..", "..", "..", "Samples", "bin", "066_WinGaugeSamplesExplorerVBSamples", "WinGaugeSamplesExplorerVBSamples.exe"))
        ' UseShellExecute must be False for EnvironmentVariables to apply. The exe path is quoted
        ' in case it contains spaces, and the working directory is the exe's folder.
        ' MONO_IOMAP=all makes mono forgiving of case and separator differences in file paths.
        Dim info As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .WorkingDirectory = Path.GetDirectoryName(exe)}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Using program = Process.Start(info)
            Try
                ' WaitForExit returning False means the launcher is still running after 5 s.
                ' Finally kills it so it does not outlive the test.
                Assert.False(program.WaitForExit(5000))
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
        ' The preset is looked for in Presets/Radial, one folder above the exe's folder.
        Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(exe), "..", "Presets", "Radial", "Classic Dial.xml")))
    End Sub

    <Fact>
    Public Sub MultipleScales_BuildsTwoScalesWithTheirCaptions()
        Dim culture = Threading.Thread.CurrentThread.CurrentUICulture
        Dim form As New Linear.MultipleScales()
        Try
            form.Show()
            ' Single() requires exactly one gauge, and the cast requires it to be linear. The
            ' first scale must run from −40 to 120 with its bar marker at 72.
            Dim linearGauge = DirectCast(Gauge(form).Gauges.Single(), LinearGauge)
            Assert.Equal(LinearOrientation.Vertical, linearGauge.Orientation)
            Assert.Equal(2, linearGauge.Scales.Count)
            Dim fahrenheit = DirectCast(linearGauge.Scales(0).Axis, NumericAxis)
            Assert.Equal(-40.0, fahrenheit.StartValue)
            Assert.Equal(120.0, fahrenheit.EndValue)
            Assert.Equal(72.0, DirectCast(linearGauge.Scales(0).Markers(0), LinearGaugeBarMarker).Value)
            ' The box annotations' captions are compared in order.
            Dim captions = Gauge(form).Annotations.Cast(Of BoxAnnotation)().Select(Function(a) a.Label.FormatString).ToArray()
            Assert.Equal({"Fahrenheit", "Celsius"}, captions)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RadialInteraction_ShowsTheNeedleValueWhenTheGaugePaints()
        Dim form As New Radial.RadialInteraction()
        Try
            form.Show()
            Needle(form).Value = 42.5
            ' The private Paint handler is called with the gauge's own Graphics. The label must
            ' then show the value 42.5 that was set just before.
            form.GetType().GetMethod("ultraGauge1_Paint", Flags).Invoke(form, {Gauge(form), New PaintEventArgs(Gauge(form).CreateGraphics(), Rectangle.Empty)})
            Assert.Equal("Current needle value: 42.5", Member(Of Control)(form, "ultraLabel2").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RadialPrecision_SetsTheNeedlesPrecision_AndTheTimerMovesItWithinTheAxis()
        Dim form As New Radial.RadialPrecision()
        Try
            form.Show()
            ' The timer is stopped first, so the only tick is the explicit call below and no tick
            ' changes the needle in between.
            Member(Of Timer)(form, "timer1").Stop()
            Assert.Equal(1.0, Needle(form).Precision)
            Member(Of UltraNumericEditor)(form, "ultraNumericEditor1").Value = 5.0
            Assert.Equal(5.0, Needle(form).Precision)
            ' The needle is put near the top of the axis, and one tick must still leave it within
            ' 0 to 100. The label must show the same value's ToString.
            Needle(form).Value = 99.9
            form.GetType().GetMethod("timer1_Tick", Flags).Invoke(form, {Nothing, EventArgs.Empty})
            Dim value = CDbl(Needle(form).Value)
            Assert.InRange(value, 0.0, 100.0)
            Assert.Equal("Current needle value: " & Needle(form).Value.ToString(), Member(Of Control)(form, "ultraLabel2").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RadialRanges_ShowsThePickedRange_AndEditsIt()
        Dim form As New Radial.RadialRanges()
        Try
            form.Show()
            Dim picker = Member(Of UltraComboEditor)(form, "rangePicker")
            picker.SelectedIndex = 1
            Dim startEditor = Member(Of UltraNumericEditor)(form, "startValueEditor")
            ' Picking range 1 loads its bounds, 7 and 9, into the editors. Setting the start to 6
            ' must write back to range 1's StartValue, with its InnerExtentEnd at 60.
            Assert.Equal(7.0, CDbl(startEditor.Value))
            Assert.Equal(9.0, CDbl(Member(Of UltraNumericEditor)(form, "endValueEditor").Value))
            startEditor.Value = 6.0
            Dim range = DirectCast(Gauge(form).Gauges(0), RadialGauge).Scales(0).Ranges(1)
            Assert.Equal(6.0, CDbl(range.StartValue))
            Assert.Equal(60.0, range.InnerExtentEnd)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RadialDialShape_ChangesTheDial()
        Dim form As New Radial.RadialDialShape()
        Try
            form.Show()
            Dim dial = DirectCast(Gauge(form).Gauges(0), RadialGauge).Dial
            Dim startAngle = Member(Of TrackBar)(form, "startAngleEditor")
            ' Math.Min keeps the value within the trackbar's Maximum. Setting Value does not raise
            ' Scroll, so OnScroll is invoked to run the form's scroll handling before the dial's
            ' StartAngle is checked.
            startAngle.Value = Math.Min(startAngle.Maximum, 120)
            GetType(TrackBar).GetMethod("OnScroll", Flags).Invoke(startAngle, {EventArgs.Empty})
            Assert.Equal(CDbl(startAngle.Value), dial.StartAngle)
            ' Shape index 1 gives a rectangular dial, and the start-angle trackbar is then
            ' disabled.
            Member(Of UltraComboEditor)(form, "shapeEditor").SelectedIndex = 1
            Assert.Equal(DialShape.Rectangular, dial.Shape)
            Assert.False(startAngle.Enabled)
            Dim square = Member(Of UltraCheckEditor)(form, "circularEditor")
            ' The box is toggled rather than set, so the check holds whichever state the form
            ' started in.
            square.Checked = Not square.Checked
            Assert.Equal(square.Checked, DirectCast(Gauge(form).Gauges(0), RadialGauge).Square)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RadialResponse_SetsTheNeedlesResponse_AndShowsTheProcessorLoad()
        Dim form As New Radial.RadialResponse()
        Try
            form.Show()
            ' The timer is stopped so the response settings and the needle change only through the
            ' steps below.
            Member(Of Timer)(form, "timer1").Stop()
            Dim response = Needle(form).Response
            Assert.True(response.Enabled)
            Assert.Equal(TimeSpan.FromSeconds(10), response.ResponseTime)
            ' The response is loaded enabled, with a 10 s response time. Refresh index 1 must give
            ' 500 ms, and response-time index 3 must give 5 s.
            Member(Of UltraComboEditor)(form, "refreshRateEditor").SelectedIndex = 1
            Assert.Equal(TimeSpan.FromMilliseconds(500), response.RefreshRate)
            Member(Of UltraComboEditor)(form, "responseTimeEditor").SelectedIndex = 3
            Assert.Equal(TimeSpan.FromSeconds(5), response.ResponseTime)
            Member(Of UltraNumericEditor)(form, "ultraNumericEditor1").Value = 2.5
            Assert.Equal(2.5, response.StaticGain)
            Member(Of UltraCheckEditor)(form, "responseEnabled").Checked = False
            Assert.False(response.Enabled)
            ' Even with the response disabled, a tick must still write the label text and leave
            ' the needle with a value.
            form.GetType().GetMethod("timer1_Tick", Flags).Invoke(form, {Nothing, EventArgs.Empty})
            Assert.StartsWith("Current needle value: ", Member(Of Control)(form, "ultraLabel2").Text)
            Assert.NotNull(Needle(form).Value)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Util_GivesARandomizerAndAProcessorLoad()
        Assert.NotNull(WinGaugeSamplesExplorerVB.Util.Randomizer)
        ' CpuUsage must return a percentage between 0 and 100.
        Assert.InRange(WinGaugeSamplesExplorerVB.Util.CpuUsage(), 0.0F, 100.0F)
    End Sub

End Class
