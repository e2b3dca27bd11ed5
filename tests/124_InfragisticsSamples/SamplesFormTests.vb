' Tests the radial gauge sample form by driving its sliders, combo and colour picker and checking
' the gauge properties and value labels they update. Run shows a fresh form, pumps pending
' messages, reads the private gauge field and closes the form afterwards. Member reaches each
' non-public control property by name through reflection. The extent and oversweep sliders hold
' hundredths of the gauge value, while the transition slider passes its value through unscaled.
Imports System.Reflection
Imports Infragistics.Portable.Graphics.Media
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    ''' <summary>
    ''' The controls are non-public instance members, so both reflection lookups in this class use
    ''' these flags.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' Looks the property up on the form's actual type and casts its value to T; GetProperty
    ''' returns Nothing for an unknown name, so a misspelt control name fails with
    ''' NullReferenceException.
    ''' </summary>
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form, Nothing), T)
    End Function

    ''' <summary>
    ''' Pumps pending messages after Show before handing the test the gauge from the private
    ''' ultraRadialGauge field; Finally closes the form even when the test throws.
    ''' </summary>
    Private Shared Sub Run(test As Action(Of SamplesForm, UltraRadialGauge))
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            test(form, DirectCast(GetType(SamplesForm).GetField("ultraRadialGauge", Flags).GetValue(form), UltraRadialGauge))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_PutsTheGaugeInTheCenter_AndSeedsTheControlsFromIt()
        Run(Sub(form, gauge)
                Assert.Same(form.PanelCenter.ClientArea, gauge.Parent)
                ' Slider values are hundredths of the gauge value: 50 here matches the
                ' ScaleStartExtent of 0.5 asserted below.
                Assert.Equal(50, Member(Of UltraTrackBar)(form, "utbStartExtent").Value)
                Assert.Equal(58, Member(Of UltraTrackBar)(form, "utbEndExtent").Value)
                Assert.Equal(250, Member(Of UltraTrackBar)(form, "utbScaleOversweep").Value)
                Assert.Equal(SweepDirection.Clockwise, Member(Of UltraComboEditor)(form, "cbeSweepDirection").Value)
                Assert.Equal(Color.FromArgb(255, 59, 183, 235), Member(Of UltraColorPicker)(form, "cpScaleBrush").Color)
                Assert.Equal(0.5, gauge.ScaleStartExtent)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExtentSliders_SetTheScaleInHundredths_AndShowIt()
        Run(Sub(form, gauge)
                Member(Of UltraTrackBar)(form, "utbStartExtent").Value = 30
                Assert.Equal(0.3, gauge.ScaleStartExtent)
                ' The label shows the same value with two decimals in the current culture's
                ' format, so the expected text is built the same way rather than written as a
                ' literal.
                Assert.Equal(0.3.ToString("F2"), Member(Of Control)(form, "lblStartExtentValue").Text)
                Member(Of UltraTrackBar)(form, "utbEndExtent").Value = 75
                Assert.Equal(0.75, gauge.ScaleEndExtent)
                Assert.Equal(0.75.ToString("F2"), Member(Of Control)(form, "lblEndExtentValue").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub OversweepSlider_SetsTheOversweepInHundredths()
        Run(Sub(form, gauge)
                ' 1000 hundredths gives an oversweep of 10.0.
                Member(Of UltraTrackBar)(form, "utbScaleOversweep").Value = 1000
                Assert.Equal(10.0, gauge.ScaleOversweep)
                Assert.Equal(10.0.ToString("F2"), Member(Of Control)(form, "lblScaleOversweepValue").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SweepDirectionCombo_SetsTheDirection()
        Run(Sub(form, gauge)
                Member(Of UltraComboEditor)(form, "cbeSweepDirection").Value = SweepDirection.Counterclockwise
                Assert.Equal(SweepDirection.Counterclockwise, gauge.ScaleSweepDirection)
            End Sub)
    End Sub

    <Fact>
    Public Sub ColorPicker_SetsTheScaleBrush()
        Run(Sub(form, gauge)
                Member(Of UltraColorPicker)(form, "cpScaleBrush").Color = Color.Orange
                Assert.Equal(Color.Orange, DirectCast(gauge.ScaleBrush, SolidColorBrush).Color)
            End Sub)
    End Sub

    <Fact>
    Public Sub TransitionSlider_SetsTheDurationUnscaled_ButShowsItInHundredths()
        Run(Sub(form, gauge)
                ' Unlike the extent sliders, 350 reaches TransitionDuration unchanged, while the
                ' label divides it by 100 and shows 3.50.
                Member(Of UltraTrackBar)(form, "utbTransitionDuration").Value = 350
                Assert.Equal(350, gauge.TransitionDuration)
                Assert.Equal(3.5.ToString("F2"), Member(Of Control)(form, "lblTransitionDurationValue").Text)
            End Sub)
    End Sub

End Class
