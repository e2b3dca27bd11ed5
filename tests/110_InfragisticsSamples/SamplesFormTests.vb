' Tests the doughnut chart sample form. Run shows the form, reads its private chart field by
' reflection, hands each test the chart and its only series, and closes the form afterwards.
' Private controls are reached as properties through Member. Each slider test sets a track bar's
' integer Value and checks the scaled result on the chart or ring, which pins down the scale each
' handler applies.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    ''' <summary>
    ''' Non-public instance members, which both the control properties and the chart field are.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    Private Shared Function Member(Of T)(form As Form, name As String) As T
        ' An unknown name makes GetProperty return Nothing, so GetValue fails, and DirectCast
        ' throws when the value is not a T.
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form, Nothing), T)
    End Function

    Private Shared Sub Run(test As Action(Of SamplesForm, UltraDoughnutChart, RingSeries))
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim chart = DirectCast(GetType(SamplesForm).GetField("myDoughnutChart", Flags).GetValue(form), UltraDoughnutChart)
            ' Single fails the test unless the chart has exactly one series.
            test(form, chart, chart.Series.Single())
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_BindsTheRingToSpendingInTheCenterPanel_WithItsLegend()
        Run(Sub(form, chart, ring)
                Assert.IsType(Of FinancialDataCollection)(ring.DataSource)
                Assert.Equal("Spending", ring.ValueMemberPath)
                Assert.Equal("Others", ring.OthersCategoryText)
                ' The chart's parent is the center panel's client area, not the panel itself.
                Assert.Same(form.PanelCenter.ClientArea, chart.Parent)
                Assert.Same(ring.Legend, Member(Of Panel)(form, "uPanLegend").Controls.Cast(Of Control)().Single())
                Assert.Equal(LabelsPosition.BestFit, Member(Of UltraComboEditor)(form, "uComLabelsPosition").Value)
                Assert.Equal("Start Angle:", Member(Of Control)(form, "uLabStartAngle").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SliceClick_TogglesTheSliceOut()
        Run(Sub(form, chart, ring)
                Dim click = GetType(UltraDoughnutChart).GetMethod("OnSliceClick", Flags)
                ' The args describe slice 0 of the ring, not yet exploded; the assertion reads
                ' IsExploded back from these same args after the handler runs.
                Dim args As New DoughnutSliceClickEventArgs(ring, 0, Nothing, False)
                click.Invoke(chart, New Object() {args})
                Assert.True(args.IsExploded)
            End Sub)
    End Sub

    <Fact>
    Public Sub InnerExtentSlider_SetsTheChartsInnerExtentInHundredths()
        Run(Sub(form, chart, ring)
                Member(Of UltraTrackBar)(form, "uTracInnerExtent").Value = 5000
                ' 5000 hundredths give 50.0.
                Assert.Equal(50.0, chart.InnerExtent)
            End Sub)
    End Sub

    <Fact>
    Public Sub RadiusFactorSlider_SetsTheRingsRadiusInThousandths()
        Run(Sub(form, chart, ring)
                Member(Of UltraTrackBar)(form, "uTracRadiusFactor").Value = 600
                ' 600 thousandths give 0.6.
                Assert.Equal(0.6, ring.RadiusFactor)
            End Sub)
    End Sub

    <Fact>
    Public Sub LabelsPositionCombo_SetsThePosition_AndHidesLabelExtentWhereItDoesNotApply()
        Run(Sub(form, chart, ring)
                Dim combo = Member(Of UltraComboEditor)(form, "uComLabelsPosition")
                combo.Value = LabelsPosition.Center
                Assert.Equal(LabelsPosition.Center, ring.LabelsPosition)
                ' At Center the label-extent track bar is hidden; OutsideEnd shows both it and its
                ' label again.
                Assert.False(Member(Of UltraTrackBar)(form, "uTracLabelExtent").Visible)
                combo.Value = LabelsPosition.OutsideEnd
                Assert.True(Member(Of UltraTrackBar)(form, "uTracLabelExtent").Visible)
                Assert.True(Member(Of Control)(form, "uLabLabelExtent").Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub LabelExtentSlider_SetsTheRingsLabelExtentInHundredths()
        Run(Sub(form, chart, ring)
                Member(Of UltraTrackBar)(form, "uTracLabelExtent").Value = 3000
                ' 3000 hundredths give 30.0.
                Assert.Equal(30.0, ring.LabelExtent)
            End Sub)
    End Sub

    <Fact>
    Public Sub StartAngleSlider_SetsDegreesUnscaled()
        Run(Sub(form, chart, ring)
                Member(Of UltraTrackBar)(form, "uTracStartAngle").Value = 90
                ' Degrees pass through unchanged: 90 stays 90.0.
                Assert.Equal(90.0, ring.StartAngle)
            End Sub)
    End Sub

    <Fact>
    Public Sub OthersThresholdSlider_SetsTheThresholdInHundredths()
        Run(Sub(form, chart, ring)
                Member(Of UltraTrackBar)(form, "uTracOthersCategoryThreshold").Value = 1000
                ' 1000 hundredths give 10.0.
                Assert.Equal(10.0, ring.OthersCategoryThreshold)
            End Sub)
    End Sub

End Class
