' Tests the sample form's four sparklines and its marker check boxes, finding each control by name
' anywhere inside the form. Sparklines returns ultraSparkline1 to ultraSparkline4 in that order.
' AssertToggles takes a check box through checked and unchecked for whichever marker property its
' selector reads.
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' The search is recursive, and Single fails the test when the name is missing or found
        ' more than once.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Sparklines(form As Form) As UltraSparkline()
        ' The order matters, because index 3 is the fourth sparkline, the one Load gives the
        ' WinLoss display type.
        Return {1, 2, 3, 4}.Select(Function(i) Find(Of UltraSparkline)(form, "ultraSparkline" & i)).ToArray()
    End Function

    ' Checks the box, reads the marker setting of the four sparklines, unchecks it and reads again.
    Private Shared Sub AssertToggles(check As String, marker As Func(Of UltraSparkline, Visibility))
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim box = Find(Of UltraCheckEditor)(form, check)
            ' Read before any toggling, so the last assert compares against the untouched starting
            ' value.
            Dim winLoss = marker(Sparklines(form)(3))
            box.Checked = True
            ' Only the first three are checked: line, area and column.
            Assert.Equal({Visibility.Visible, Visibility.Visible, Visibility.Visible}, Sparklines(form).Take(3).Select(marker).ToArray())
            box.Checked = False
            ' Unchecking gives Collapsed, not the value read at the start.
            Assert.Equal({Visibility.Collapsed, Visibility.Collapsed, Visibility.Collapsed}, Sparklines(form).Take(3).Select(marker).ToArray())
            ' The win/loss sparkline draws no markers and is left alone.
            Assert.Equal(winLoss, marker(Sparklines(form)(3)))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_GivesTheFourSparklinesTheSameData()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim spark = Sparklines(form)
            ' All four share one TestData instance.
            Assert.IsType(Of TestData)(spark(0).DataSource)
            Assert.All(spark, Sub(s) Assert.Same(spark(0).DataSource, s.DataSource))
            Assert.Equal({SparklineDisplayType.Line, SparklineDisplayType.Area, SparklineDisplayType.Column, SparklineDisplayType.WinLoss}, spark.Select(Function(s) s.DisplayType).ToArray())
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HighCheckBox_ShowsAndHidesTheHighMarkers()
        AssertToggles("checkHigh", Function(s) s.HighMarkerVisibility)
    End Sub

    <Fact>
    Public Sub LowCheckBox_ShowsAndHidesTheLowMarkers()
        AssertToggles("checkLow", Function(s) s.LowMarkerVisibility)
    End Sub

    <Fact>
    Public Sub FirstCheckBox_ShowsAndHidesTheFirstMarkers()
        AssertToggles("checkFirst", Function(s) s.FirstMarkerVisibility)
    End Sub

    <Fact>
    Public Sub LastCheckBox_ShowsAndHidesTheLastMarkers()
        AssertToggles("checkLast", Function(s) s.LastMarkerVisibility)
    End Sub

    <Fact>
    Public Sub NegativeCheckBox_ShowsAndHidesTheNegativeMarkers()
        AssertToggles("checkNeg", Function(s) s.NegativeMarkerVisibility)
    End Sub

    <Fact>
    Public Sub AllCheckBox_ShowsAndHidesAllMarkers()
        ' This selector reads the general MarkerVisibility rather than one marker kind.
        AssertToggles("CheckAll", Function(s) s.MarkerVisibility)
    End Sub

End Class
