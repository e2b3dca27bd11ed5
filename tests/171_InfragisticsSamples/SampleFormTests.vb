' Checks a sample form that binds an energy-use collection to a category chart. Two tests show the
' form, find its controls by name and close it in a Finally block. The third test reads the data
' collection directly, without creating a form.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Searches nested child controls as well; Single throws unless exactly one control has the
    ''' name, and the cast throws if that control is of another type.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsSixCountriesAndStartsAsArea()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "UltraCategoryChart1")
            ' The chart's DataSource is expected to be the EnergyUse collection itself; the cast
            ' throws otherwise.
            Dim data = DirectCast(chart.DataSource, EnergyUse)
            Assert.Equal(6, data.Count)
            Assert.Equal(CategoryChartType.Area, chart.ChartType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChartTypeCombo_SwitchesTheChartType()
        Dim form As New SampleForm()
        Try
            form.Show()
            Find(Of UltraComboEditor)(form, "cboChartType").Value = CategoryChartType.Column
            Assert.Equal(CategoryChartType.Column, Find(Of UltraCategoryChart)(form, "UltraCategoryChart1").ChartType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EnergyUse_TotalsAreTheSumOfTheSources_AndRenewableIsHydro()
        ' A fresh collection is built here, so no form or chart is involved in checking the
        ' per-country arithmetic.
        For Each country In New EnergyUse()
            Assert.Equal(country.Nuclear + country.Coal + country.Oil + country.Gas + country.Hydro, country.Total)
            Assert.Equal(country.Hydro, country.ReNewable)
            Assert.Equal(country.Total - country.Hydro, country.NonReNewable)
        Next
    End Sub

End Class
