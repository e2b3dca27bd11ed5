' Checks the linear gauge sample: its scale and three ranges on load, and the orientation button
' that swaps the gauge between docking at the top and docking at the left. It also checks the
' check box that turns scale inversion on and off. Find looks controls up by name in nested
' containers and fails unless exactly one matches.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_SetsTheScaleAndItsThreeRanges()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim gauge = Find(Of UltraLinearGauge)(form, "ultraLinearGauge1")
            Assert.Equal(85.0, gauge.Value)
            Assert.Equal(25.0, gauge.Interval)
            Assert.Equal(DockStyle.Top, gauge.Dock)
            ' The ranges start at 0, 33 and 70, and the last one ends at 100.
            Assert.Equal({0.0, 33.0, 70.0}, gauge.Ranges.Select(Function(r) r.StartValue).ToArray())
            Assert.Equal(100.0, gauge.Ranges.Last().EndValue)
            Assert.Equal("Toggle Orientation", Find(Of UltraButton)(form, "btnToggleOrientation").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ToggleOrientation_SwitchesToVerticalDockedLeft_AndBack()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim gauge = Find(Of UltraLinearGauge)(form, "ultraLinearGauge1")
            Dim button = Find(Of UltraButton)(form, "btnToggleOrientation")

            button.PerformClick()
            Assert.Equal(LinearScaleOrientation.Vertical, gauge.Orientation)
            Assert.Equal(DockStyle.Left, gauge.Dock)
            ' Vertical docks left with a width of 100, and horizontal docks top with a height of
            ' 80. Each click therefore sets the dimension that docking leaves free.
            Assert.Equal(100, gauge.Width)

            ' A second click must restore the horizontal state, which shows the button toggles
            ' rather than always setting vertical.
            button.PerformClick()
            Assert.Equal(LinearScaleOrientation.Horizontal, gauge.Orientation)
            Assert.Equal(DockStyle.Top, gauge.Dock)
            Assert.Equal(80, gauge.Height)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InvertScaleCheckBox_InvertsTheScale()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim gauge = Find(Of UltraLinearGauge)(form, "ultraLinearGauge1")
            Dim check = Find(Of UltraCheckEditor)(form, "cbIsScaleInverted")
            check.Checked = True
            Assert.True(gauge.IsScaleInverted)
            check.Checked = False
            Assert.False(gauge.IsScaleInverted)
        Finally
            form.Close()
        End Try
    End Sub

End Class
