' Tests the pie chart sample through a shared Run helper. Run shows the form, pumps messages once,
' takes the single UltraPieChart from the PanelCenter panel's client area and closes the form in
' Finally. Non-public chart members are reached by reflection: the FormatLabel event delegate is
' called directly to see how each label radio rewrites slice text, and OnSliceClick is invoked to
' simulate clicks. The tests cover the bound data, the initially exploded slices, the
' labels-position combo, the three label modes and click toggling.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Xunit

Public Class SamplesFormTests

    Private Shared Sub Run(test As Action(Of SamplesForm, UltraPieChart))
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim chart = DirectCast(form.Controls.Find("PanelCenter", True).Single(), Infragistics.Win.Misc.UltraPanel).ClientArea.Controls.OfType(Of UltraPieChart)().Single()
            test(form, chart)
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function FormatLabel(chart As UltraPieChart, item As Object, percent As Double, label As String) As String
        ' Reads the backing delegate of the FormatLabel event from its non-public field and calls
        ' it with a fresh args object; the returned Label is whatever the subscribed handlers left
        ' there, so the result depends on which radio is checked at call time.
        Dim handler = DirectCast(GetType(UltraPieChart).GetField("FormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(chart), EventHandler(Of FormatLabelEventArgs))
        Dim args As New FormatLabelEventArgs() With {.Item = item, .PercentValue = percent, .Label = label}
        handler(chart, args)
        Return args.Label
    End Function

    Private Shared Function Radio(form As Form, name As String) As RadioButton
        Return DirectCast(form.Controls.Find(name, True).Single(), RadioButton)
    End Function

    <Fact>
    Public Sub Load_BindsSpendingAndExplodesTheFirstThreeSlices()
        Run(Sub(form, chart)
                Dim data = DirectCast(chart.DataSource, FinancialDataCollection)
                Assert.NotEmpty(data)
                Assert.Equal("Spending", chart.ValueMemberPath)
                Assert.Equal(New Integer() {0, 1, 2}, chart.ExplodedSlices.Cast(Of Integer)().ToArray())
                Assert.Equal(LabelsPosition.BestFit, chart.LabelsPosition)
                Assert.True(Radio(form, "rbText").Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub LabelsPositionCombo_MovesTheLabels()
        Run(Sub(form, chart)
                DirectCast(form.Controls.Find("cboLabelsPosition", True).Single(), ComboBox).SelectedItem = LabelsPosition.OutsideEnd
                Assert.Equal(LabelsPosition.OutsideEnd, chart.LabelsPosition)
            End Sub)
    End Sub

    <Fact>
    Public Sub LabelRadios_ChooseTextValueOrPercentage()
        Run(Sub(form, chart)
                Dim point As New FinancialDataPoint() With {.Label = "Rent", .Spending = 1234.5}
                Assert.Equal("Rent", FormatLabel(chart, point, 0.25, "Rent"))
                Radio(form, "rbValues").Checked = True
                ' With rbValues checked, a FinancialDataPoint's label becomes its Spending in "n"
                ' format, so 1234.5 turns into the current culture's two-decimal grouped text.
                Assert.Equal(1234.5.ToString("n"), FormatLabel(chart, point, 0.25, "Rent"))
                ' An item of another type keeps its label.
                Assert.Equal("Other", FormatLabel(chart, "x", 0.25, "Other"))
                Radio(form, "rbPercent").Checked = True
                Assert.Equal(0.25.ToString("p2"), FormatLabel(chart, point, 0.25, "Rent"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SliceClick_TogglesTheSlicesExplosion()
        Run(Sub(form, chart)
                Dim onSliceClick = GetType(UltraPieChart).GetMethod("OnSliceClick", BindingFlags.Instance Or BindingFlags.NonPublic)
                ' Slice 1 has been exploded since load and drops out after its click, while slice
                ' 4, outside the initial 0 to 2, is added by its click.
                onSliceClick.Invoke(chart, New Object() {New SliceClickEventArgs(1, True)})
                Assert.DoesNotContain(1, chart.ExplodedSlices.Cast(Of Integer)())
                onSliceClick.Invoke(chart, New Object() {New SliceClickEventArgs(4, False)})
                Assert.Contains(4, chart.ExplodedSlices.Cast(Of Integer)())
            End Sub)
    End Sub

End Class
