' Checks the sparkline sample. On load the sparkline is bound to a ten-item TestData source, reads
' Value as both value and label, and starts as columns. The four-item chart type combo and the two
' axis check boxes then drive its display type and axis visibility. The tests set Value and
' Checked in code and read the sparkline right after, so the form's change handlers must run
' synchronously.
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsTheValuesAndStartsAsColumns()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim sparkline = Find(Of UltraSparkline)(form, "UltraSparkline1")
            Assert.Equal(10, DirectCast(sparkline.DataSource, TestData).Count)
            Assert.Equal("Value", sparkline.ValueMemberPath)
            Assert.Equal("Value", sparkline.LabelMemberPath)
            Assert.Equal(SparklineDisplayType.Column, sparkline.DisplayType)
            Assert.Equal(4, Find(Of UltraComboEditor)(form, "comboChartType").Items.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PickingAChartType_SetsTheSparklinesDisplayType()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim sparkline = Find(Of UltraSparkline)(form, "UltraSparkline1")
            ' The combo's Value takes SparklineDisplayType members, so the enum member is assigned
            ' directly.
            Find(Of UltraComboEditor)(form, "comboChartType").Value = SparklineDisplayType.WinLoss
            Assert.Equal(SparklineDisplayType.WinLoss, sparkline.DisplayType)
            ' A second pick checks that each change is applied again, not just the first.
            Find(Of UltraComboEditor)(form, "comboChartType").Value = SparklineDisplayType.Area
            Assert.Equal(SparklineDisplayType.Area, sparkline.DisplayType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AxisCheckBoxes_ShowAndCollapseTheirAxis()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim sparkline = Find(Of UltraSparkline)(form, "UltraSparkline1")
            Dim horiz = Find(Of UltraCheckEditor)(form, "chkShowHoriz")
            Dim vert = Find(Of UltraCheckEditor)(form, "chkShowVert")

            ' Each box is checked and then unchecked, so both the Visible and the Collapsed result
            ' are seen whatever the starting state was.
            horiz.Checked = True
            Assert.Equal(Visibility.Visible, sparkline.HorizontalAxisVisibility)
            horiz.Checked = False
            Assert.Equal(Visibility.Collapsed, sparkline.HorizontalAxisVisibility)

            vert.Checked = True
            Assert.Equal(Visibility.Visible, sparkline.VerticalAxisVisibility)
            vert.Checked = False
            Assert.Equal(Visibility.Collapsed, sparkline.VerticalAxisVisibility)
        Finally
            form.Close()
        End Try
    End Sub

End Class
