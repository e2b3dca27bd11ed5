' Tests how the marker-type combo's check states drive the chart's marker list, which choices
' exclude the others, and what is left when nothing is checked. Run holds the shared setup: it
' shows a new form, pumps pending messages, finds the combo and chart by name and hands them to
' the test. It closes the form in Finally even when an assertion fails. Item looks up a combo
' entry by its MarkerType data value.
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Item(combo As UltraComboEditor, type As MarkerType) As ValueListItem
        Return combo.ValueList.FindByDataValue(type)
    End Function

    Private Shared Sub Run(test As Action(Of UltraComboEditor, UltraCategoryChart))
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            test(DirectCast(form.Controls.Find("cboMarkerType", True).Single(), UltraComboEditor),
                 DirectCast(form.Controls.Find("UltraCategoryChart1", True).Single(), UltraCategoryChart))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_BindsEnergyDataAndStartsWithAutomaticMarkers()
        Run(Sub(combo, chart)
                Assert.IsType(Of EnergyUse)(chart.DataSource)
                ' CheckedItems gives the data values as Objects, hence the Object array. At start,
                ' Automatic is the only checked item.
                Assert.Equal(New Object() {MarkerType.Automatic}, combo.CheckedItems.Select(Function(i) i.DataValue).ToArray())
                Assert.Equal(New MarkerType() {MarkerType.Automatic}, chart.MarkerTypes.ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckingAShape_ClearsTheExclusiveChoicesAndSetsTheChartMarkers()
        Run(Sub(combo, chart)
                Item(combo, MarkerType.Circle).CheckState = CheckState.Checked
                Assert.Equal(New MarkerType() {MarkerType.Circle}, chart.MarkerTypes.ToArray())
                Assert.Equal(CheckState.Unchecked, Item(combo, MarkerType.Automatic).CheckState)
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckingAnExclusiveChoice_UnchecksEverythingElse()
        Run(Sub(combo, chart)
                Item(combo, MarkerType.Circle).CheckState = CheckState.Checked
                Item(combo, MarkerType.None).CheckState = CheckState.Checked
                Assert.Equal(New MarkerType() {MarkerType.None}, chart.MarkerTypes.ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub UncheckingTheLastItem_ChecksUnset()
        Run(Sub(combo, chart)
                Item(combo, MarkerType.Automatic).CheckState = CheckState.Unchecked
                ' Unchecking the only checked item leaves the chart with Unset rather than an
                ' empty marker list.
                Assert.Equal(New MarkerType() {MarkerType.Unset}, chart.MarkerTypes.ToArray())
            End Sub)
    End Sub

End Class
