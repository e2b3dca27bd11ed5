' Drives the chart sample form through its own combo boxes, sliders, check boxes and buttons, then
' reads the resulting zoom and pan settings off the form's private chart field. The constructor
' shows the form and pumps messages once so its load handlers have run before any test starts, and
' Dispose closes it. xUnit builds a new instance of the class for each test, so every test gets a
' fresh form and none shares chart state with another.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests
    Implements IDisposable

    Private ReadOnly form As New SampleForm()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Searches the whole control tree, nested containers included, and throws unless exactly one
    ''' control has the name; the cast throws if that control is of another type.
    ''' </summary>
    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' The chart is a non-public instance field, so it is read by reflection; a public field of
    ''' that name would not match these binding flags.
    ''' </summary>
    Private Function Chart() As UltraDataChart
        Return DirectCast(GetType(SampleForm).GetField("DataChart", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraDataChart)
    End Function

    <Fact>
    Public Sub InteractionCombos_SetDefaultInteractionAndModifiers()
        ' The asserts below pin the item order: default index 1 gives DragPan, pan modifier index
        ' 1 gives Alt, and zoom modifier index 3 leaves the chart's DragModifier at None.
        Find(Of UltraComboEditor)("cmbDefault").SelectedIndex = 1
        Find(Of UltraComboEditor)("cmbPanModifier").SelectedIndex = 1
        Find(Of UltraComboEditor)("cmbZoomModifier").SelectedIndex = 3
        Assert.Equal(InteractionState.DragPan, Chart().DefaultInteraction)
        Assert.Equal(ModifierKeys.Alt, Chart().PanModifier)
        Assert.Equal(ModifierKeys.None, Chart().DragModifier)
    End Sub

    <Fact>
    Public Sub ZoomSliders_SetWindowScaleInThousandths_AndCheckBoxesSwitchZooming()
        ' The sliders work in thousandths of the window scale, so 250 becomes 0.25, and the count
        ' label shows that same number as text.
        Find(Of UltraTrackBar)("utbHorizontalZoom").Value = 250
        Assert.Equal(0.25, Chart().WindowScaleHorizontal)
        Assert.Equal(0.25.ToString(), Find(Of UltraLabel)("lblHorizontalZoomCount").Text)

        ' Unchecking turns vertical zooming off on the chart and also hides the matching slider.
        Find(Of UltraCheckEditor)("chkVerticalZoom").Checked = False
        Assert.False(Chart().VerticalZoomable)
        Assert.False(Find(Of UltraTrackBar)("utbVerticalZoom").Visible)
    End Sub

    <Fact>
    Public Sub ArrowButtons_MoveWindow_AndFitShowsWholePlot()
        ' Each arrow click moves the window by 0.05 of the plot: one Down gives vertical 0.05 and
        ' two Rights give horizontal 0.1, compared to six places to absorb floating-point
        ' rounding.
        Find(Of UltraButton)("btnDown").PerformClick()
        Find(Of UltraButton)("btnRight").PerformClick()
        Find(Of UltraButton)("btnRight").PerformClick()
        Assert.Equal(0.05, Chart().WindowPositionVertical, 6)
        Assert.Equal(0.1, Chart().WindowPositionHorizontal, 6)

        ' Zooming in first shows that Center resets the scale as well as the position, and moves
        ' the slider back to 1000, which is scale 1.0.
        Find(Of UltraTrackBar)("utbVerticalZoom").Value = 500
        Find(Of UltraButton)("btnCenter").PerformClick()
        Assert.Equal(0.0, Chart().WindowPositionHorizontal)
        Assert.Equal(1.0, Chart().WindowScaleVertical)
        Assert.Equal(1000, Find(Of UltraTrackBar)("utbVerticalZoom").Value)
    End Sub

    <Fact>
    Public Sub PanelResize_SyncsSlidersFromChartZoom()
        ' This checks the reverse path: the scale is set on the chart itself, and the resize
        ' copies 0.5 back to the slider as 500 without changing the chart's scale.
        Chart().WindowScaleHorizontal = 0.5
        form.Width += 40
        Application.DoEvents()
        Assert.Equal(500, Find(Of UltraTrackBar)("utbHorizontalZoom").Value)
        Assert.Equal(0.5, Chart().WindowScaleHorizontal)
    End Sub

End Class
