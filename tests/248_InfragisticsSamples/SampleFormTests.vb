' Checks the three linear gauges on the sample form: their values, their coloured bands, and the
' text of the labels they draw. Each test builds and shows a fresh form and closes it in Finally.
' Label text can only be read by rendering the gauge while a FormatLabel handler listens, so
' DrawnLabels renders into a bitmap and collects what the handlers leave.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Searches the form's whole control tree by name. Single throws when no control, or more than
    ''' one, matches, and DirectCast throws when the control is of another type.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ' Draws the gauge and collects the labels its FormatLabel handlers leave.
    Private Shared Function DrawnLabels(gauge As UltraLinearGauge) As List(Of String)
        Dim labels As New List(Of String)
        Dim collect As EventHandler(Of FormatLinearGraphLabelEventArgs) = Sub(s, e) labels.Add(e.Label)
        AddHandler gauge.FormatLabel, collect
        ' A Bitmap can't be zero-sized, so each side is at least 1. The collecting handler sees
        ' labels only during DrawToBitmap, so it is attached before rendering and removed after.
        Using bitmap As New Bitmap(Math.Max(1, gauge.Width), Math.Max(1, gauge.Height))
            gauge.DrawToBitmap(bitmap, New System.Drawing.Rectangle(0, 0, bitmap.Width, bitmap.Height))
        End Using
        RemoveHandler gauge.FormatLabel, collect
        Return labels
    End Function

    <Fact>
    Public Sub Load_SetsTheThreeGaugesAndTheirBands()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim fat = Find(Of UltraLinearGauge)(form, "ultraLinearGauge1")
            Dim carbs = Find(Of UltraLinearGauge)(form, "ultraLinearGauge2")
            Dim protein = Find(Of UltraLinearGauge)(form, "ultraLinearGauge3")
            ' The three values 40, 35 and 25 add up to 100.
            Assert.Equal({40.0, 35.0, 25.0}, {fat.Value, carbs.Value, protein.Value})
            ' Bands are compared by their end values in order. Both the fat and carbs gauges end
            ' their last band at 100.
            Assert.Equal({20.0, 35.0, 100.0}, fat.Ranges.Select(Function(r) r.EndValue).ToArray())
            Assert.Equal({45.0, 65.0, 100.0}, carbs.Ranges.Select(Function(r) r.EndValue).ToArray())
            Assert.Equal(0.65, carbs.MinorTickStartExtent)
            Assert.Equal(20.0, protein.LabelsPostInitial)
            ' The protein bands carry no brush. Fat's first band is painted with a solid colour
            ' given as an HTML hex code.
            Assert.All(protein.Ranges, Sub(r) Assert.Null(r.Brush))
            Assert.Equal(ColorTranslator.FromHtml("#FDB881"), DirectCast(fat.Ranges(0).Brush, SolidColorBrush).Color)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InitializeForm_TitlesTheGroupsFromTheResources()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim bar = Find(Of UltraExplorerBar)(form, "ultraExplorerBar1")
            Assert.Equal("Fat", bar.Groups("Fat").Text)
            Assert.Equal("Carbohydrates", bar.Groups("Carbs").Text)
            Assert.Equal("Protein", bar.Groups("Protein").Text)
            Assert.Equal("Healthy Eating: Daily Calories", Find(Of Control)(form, "lblHealthyEating").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EachGaugesLabels_AreShownAsPercentages()
        Dim form As New SampleForm()
        Try
            form.Show()
            For Each name In {"ultraLinearGauge1", "ultraLinearGauge2", "ultraLinearGauge3"}
                Dim gauge = Find(Of UltraLinearGauge)(form, name)
                ' A fixed 400 by 80 size gives the gauge room to draw its labels, so the list
                ' isn't empty.
                gauge.Size = New Size(400, 80)
                Dim labels = DrawnLabels(gauge)
                Assert.NotEmpty(labels)
                ' The first and last labels mark the ends of the scale, 0 and 100, each with a
                ' percent sign.
                Assert.Equal("0%", labels.First())
                Assert.Equal("100%", labels.Last())
            Next
        Finally
            form.Close()
        End Try
    End Sub

End Class
