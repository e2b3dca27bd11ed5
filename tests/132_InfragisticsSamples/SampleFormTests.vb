' Tests the sparkline sample. All four sparklines share one 25-item TestData list, the Start and
' Stop buttons fit their container, and Start replaces values while messages are pumped until Stop
' halts it. Pump drives the message loop for the timing-based test.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Searches nested controls as well; Single throws unless exactly one control has the name.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Runs the message loop for the given number of milliseconds so timer ticks and other queued
    ''' work can happen, sleeping 10 ms between passes.
    ''' </summary>
    Private Shared Sub Pump(milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub Load_SharesTwentyFiveValuesAmongFourSparklines()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim data = DirectCast(Find(Of UltraSparkline)(form, "UltraSparkline1").DataSource, TestData)
            Assert.Equal(25, data.Count)
            Assert.All(data, Sub(item) Assert.InRange(item.Value, 1.0, 49.0))
            For Each name In {"UltraSparkline2", "UltraSparkline3", "UltraSparkline4"}
                ' Same compares references, so the four controls show one shared list, not copies
                ' of it.
                Assert.Same(data, Find(Of UltraSparkline)(form, name).DataSource)
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StartAndStopButtons_ShowFullWidthInTheirRows()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim start = Find(Of UltraButton)(form, "btnStart")
            Dim [stop] = Find(Of UltraButton)(form, "btnStop")
            Assert.True(start.Width >= 200 AndAlso [stop].Width >= 200)
            Assert.True([stop].Top >= start.Bottom)
            ' The Stop button's bottom must lie inside its parent's client area, so the button is
            ' not clipped.
            Assert.True([stop].Bottom <= start.Parent.ClientSize.Height)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Start_ShiftsValuesKeepingTwentyFive_StopHaltsThem()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim data = DirectCast(Find(Of UltraSparkline)(form, "UltraSparkline1").DataSource, TestData)
            Dim first = data(0)
            Find(Of UltraButton)(form, "btnStart").PerformClick()
            Pump(400)
            Assert.Equal(25, data.Count)
            ' The original first item must be gone while the count stays at 25, so an item is
            ' dropped for each new one that arrives.
            Assert.DoesNotContain(first, data)

            Find(Of UltraButton)(form, "btnStop").PerformClick()
            ' The short pump lets any work that is already queued finish before the last item is
            ' sampled; the next 300 ms must then leave that item in place.
            Pump(150)
            Dim last = data(24)
            Pump(300)
            Assert.Same(last, data(24))
        Finally
            form.Close()
        End Try
    End Sub

End Class
