' Shows the funnel chart sample form and checks the chart's binding and display settings after
' load. It then checks that the slice display combo and the slice selection check box are passed
' on to the chart. Each test opens its own form and closes it in Finally.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsStagesAndFadesUnselectedSlices()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraFunnelChart)(form, "UltraFunnelChart1")
            ' DirectCast fails unless the chart is bound to the sample's TestData, which must hold
            ' five items.
            Dim data = DirectCast(chart.DataSource, TestData)
            Assert.Equal(5, data.Count)
            Assert.Equal("Value", chart.ValueMemberPath)
            Assert.True(chart.UseUnselectedStyle)
            Assert.Equal(0.5, chart.UnselectedSliceStyle.Opacity)
            Assert.Equal(FunnelSliceDisplay.Uniform, chart.FunnelSliceDisplay)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SliceDisplayCombo_SetsChartSliceDisplay()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Combo index 1 maps to Weighted, while the load value is Uniform.
            Find(Of UltraComboEditor)(form, "cmbFunnelSliceDisplay").SelectedIndex = 1
            Assert.Equal(FunnelSliceDisplay.Weighted, Find(Of UltraFunnelChart)(form, "UltraFunnelChart1").FunnelSliceDisplay)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AllowSliceSelectionCheckBox_FollowsIntoChart()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim check = Find(Of UltraCheckEditor)(form, "chkAllowSliceSelection")
            Dim chart = Find(Of UltraFunnelChart)(form, "UltraFunnelChart1")
            ' Flipping twice from whatever the start value is checks both directions without
            ' depending on the form's initial state.
            check.Checked = Not check.Checked
            Assert.Equal(check.Checked, chart.AllowSliceSelection)
            check.Checked = Not check.Checked
            Assert.Equal(check.Checked, chart.AllowSliceSelection)
        Finally
            form.Close()
        End Try
    End Sub

End Class
