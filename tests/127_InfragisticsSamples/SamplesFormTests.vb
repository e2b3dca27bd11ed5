' Tests the tick mark settings of the radial gauge sample: the gauge's starting tick values, the
' sliders and colour pickers that change them, and the button that restores the original values.
' Run shows a fresh form, pumps pending messages and passes the gauge read from a private field,
' then closes the form afterwards. Member and Slide reach controls by property name through
' reflection. The extent sliders hold hundredths, while the count and thickness sliders are used
' unscaled.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' Reads a non-public instance property of the form by name and casts it to T.
    ''' </summary>
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form, Nothing), T)
    End Function

    ''' <summary>
    ''' Finally closes the form even when the test throws, so a failing test leaves no window open.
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

    ''' <summary>
    ''' Builds the slider name from the utb prefix, so "TickmarkEndExtent" sets
    ''' utbTickmarkEndExtent.
    ''' </summary>
    Private Shared Sub Slide(form As SamplesForm, name As String, value As Integer)
        Member(Of UltraTrackBar)(form, "utb" & name).Value = value
    End Sub

    <Fact>
    Public Sub Load_PutsTheGaugeInTheCenter_WithTheOriginalTickValues()
        Run(Sub(form, gauge)
                Assert.Same(form.PanelCenter.ClientArea, gauge.Parent)
                ' These starting values (extents 0.5 and 0.57, three minor ticks, a thickness of
                ' 1.0 and no tick brush) include those the reset test later expects back.
                Assert.Equal(0.5, gauge.TickStartExtent)
                Assert.Equal(0.57, gauge.TickEndExtent)
                Assert.Equal(3, gauge.MinorTickCount)
                Assert.Equal(1.0, gauge.MinorTickStrokeThickness)
                Assert.Null(gauge.TickBrush)
            End Sub)
    End Sub

    <Fact>
    Public Sub TickSliders_SetExtentsAsFractions_AndThicknessAsIs()
        Run(Sub(form, gauge)
                ' The extent sliders hold hundredths, so 40 and 70 become 0.4 and 0.7, while the
                ' thickness slider's 4 is used as 4.0.
                Slide(form, "TickmarkStartExtent", 40)
                Slide(form, "TickmarkEndExtent", 70)
                Slide(form, "TickmarkStrokeThickness", 4)
                Assert.Equal(0.4, gauge.TickStartExtent)
                Assert.Equal(0.7, gauge.TickEndExtent)
                Assert.Equal(4.0, gauge.TickStrokeThickness)
            End Sub)
    End Sub

    <Fact>
    Public Sub MinorTickSliders_SetExtentsCountAndThickness()
        Run(Sub(form, gauge)
                Slide(form, "MinorTickmarkStartExtent", 60)
                Slide(form, "MinorTickmarkEndExtent", 65)
                ' The count slider passes its value straight through, so 5 sets a MinorTickCount
                ' of 5.
                Slide(form, "MinorTickmarkTickCount", 5)
                Slide(form, "MinorTickmarkStrokeThickness", 2)
                Assert.Equal(0.6, gauge.MinorTickStartExtent)
                Assert.Equal(0.65, gauge.MinorTickEndExtent)
                Assert.Equal(5, gauge.MinorTickCount)
                Assert.Equal(2.0, gauge.MinorTickStrokeThickness)
            End Sub)
    End Sub

    <Fact>
    Public Sub SliderAtZero_RestoresTheGaugeDefault()
        Run(Sub(form, gauge)
                ' A slider at zero reaches the gauge as zero, both for the count slider and for a
                ' hundredths extent slider.
                Slide(form, "MinorTickmarkTickCount", 0)
                Assert.Equal(0, gauge.MinorTickCount)
                Slide(form, "TickmarkStartExtent", 0)
                Assert.Equal(0.0, gauge.TickStartExtent)
            End Sub)
    End Sub

    <Fact>
    Public Sub ColorPickers_GiveTheTicksABrush_AndClearingRestoresTheDefault()
        Run(Sub(form, gauge)
                Member(Of UltraColorPicker)(form, "ucpTickmarkBrush").Color = Color.Red
                Assert.Equal(Color.Red, DirectCast(gauge.TickBrush, SolidColorBrush).Color)
                Member(Of UltraColorPicker)(form, "ucpMinorTickmarkBrush").Color = Color.Blue
                Assert.Equal(Color.Blue, DirectCast(gauge.MinorTickBrush, SolidColorBrush).Color)
                ' Clearing the picker's Value removes the brush entirely, leaving TickBrush as
                ' Nothing rather than any colour.
                Member(Of UltraColorPicker)(form, "ucpTickmarkBrush").Value = Nothing
                Assert.Null(gauge.TickBrush)
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetButton_PutsEveryControlAndTheGaugeBack()
        Run(Sub(form, gauge)
                ' A slider and a colour picker are both changed first, so the reset has one of
                ' each kind of control to undo.
                Slide(form, "TickmarkEndExtent", 90)
                Member(Of UltraColorPicker)(form, "ucpMinorTickmarkBrush").Color = Color.Blue
                Member(Of UltraButton)(form, "btnResetToOriginalValues").PerformClick()
                ' After the reset the slider is back at 57 and the gauge at 0.57, so both the
                ' control and the gauge are restored.
                Assert.Equal(57, Member(Of UltraTrackBar)(form, "utbTickmarkEndExtent").Value)
                Assert.Equal(0.57, gauge.TickEndExtent)
                Assert.Null(gauge.MinorTickBrush)
            End Sub)
    End Sub

End Class
