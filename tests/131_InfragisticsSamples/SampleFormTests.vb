' Shows the sample form under the en-US culture and checks the explorer bar group, the title
' label, and how each of the three bullet graphs formats its labels.
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Calls the graph's non-public OnFormatLabel through reflection, with arguments whose label
    ''' starts as the plain value text, and returns the label as any handlers leave it.
    ''' </summary>
    Private Shared Function Format(graph As UltraBulletGraph, value As Double) As String
        Dim args As New FormatLinearGraphLabelEventArgs(value, value.ToString())
        GetType(UltraBulletGraph).GetMethod("OnFormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(graph, New Object() {args})
        Return args.Label
    End Function

    <Fact>
    Public Sub Load_NamesGroupsAndFormatsLabelsInMillionsOrThousands()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Dim uiCulture = Thread.CurrentThread.CurrentUICulture
        ' Both cultures are pinned so that the group separators and texts match the expected
        ' strings; the Finally block restores the caller's cultures.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-US")
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            Assert.Equal("Software", bar.Groups("Software").Text)
            Assert.Equal("Revenue (USD)", form.Controls.Find("lblSampleTitle", True).Single().Text)

            For Each name In {"ultraBulletGraph1", "ultraBulletGraph2", "ultraBulletGraph3"}
                Dim graph = DirectCast(form.Controls.Find(name, True).Single(), UltraBulletGraph)
                Assert.Equal("$75 M", Format(graph, 75000000))
                ' 45,000,000 is shown in thousands with a group separator, while 75,000,000 above
                ' is shown in millions and zero is shown as just "$0".
                Assert.Equal("$45,000 K", Format(graph, 45000000))
                Assert.Equal("$0", Format(graph, 0))
            Next
        Finally
            form.Close()
            Thread.CurrentThread.CurrentCulture = culture
            Thread.CurrentThread.CurrentUICulture = uiCulture
        End Try
    End Sub

End Class
