' Checks the sample form's category chart. On load it binds six rows of energy use and shows
' callouts only for rows whose renewable share is above a quarter. Each callout is placed at its
' row's index and keeps a reference to the row it came from.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Xunit

Public Class SampleFormTests

    <Fact>
    Public Sub Load_BindsEnergyDataAndCalloutsOnHighRenewableCountries()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()

            Dim chart = DirectCast(form.Controls.Find("ultraCategoryChart1", True).Single(), UltraCategoryChart)
            Dim data = DirectCast(chart.DataSource, EnergyUse)
            Assert.Equal(6, data.Count)
            Assert.True(chart.CalloutsVisible)
            Assert.Equal("Index", chart.CalloutsXMemberPath)
            Dim callouts = DirectCast(chart.CalloutsDataSource, SampleForm.CalloutEnergyData)
            ' Rows 0, 3 and 4 pass the threshold, and the second callout's Reference is the same
            ' object as row 3.
            Assert.Equal({0, 3, 4}, callouts.Select(Function(c) c.Index).ToArray())
            Assert.Same(data(3), callouts(1).Reference)
            Assert.Equal(350.0, callouts(1).YValue)
            Assert.Equal("High renewable energy in Australia", callouts(1).Content)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CalloutEnergyData_ExactlyAQuarterGetsNoCallout()
        Dim data As New EnergyUse()
        data.Clear()
        data.Add(New CountryUse() With {.Country = "A", .Total = 100.0, .ReNewable = 25.0})
        data.Add(New CountryUse() With {.Country = "B", .Total = 100.0, .ReNewable = 30.0})

        ' A's share is exactly 0.25 and gets no callout, while B's 0.30 does, so the one callout
        ' carries index 1.
        Dim callouts As New SampleForm.CalloutEnergyData(data)

        Assert.Equal(1, callouts.Count)
        Assert.Equal(1, callouts(0).Index)
    End Sub

End Class
