Imports RealTimeUpdating.RealTimeUpdating
Imports Xunit

' At start the side panel shows the Race Controls group's container under its header, above the
' Race Statistics group, not hidden under the Race Statistics container.
Public Class StartLayoutTests

    <Fact>
    Public Sub RaceControls_ShowAtStart_AboveRaceStatistics()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            Dim raceControls = form.ultraExplorerBarContainerControl2
            Dim raceStatistics = form.ultraExplorerBarContainerControl1
            Assert.True(raceControls.Visible)
            Assert.True(raceControls.Top > 0)
            Assert.True(raceControls.Bottom <= raceStatistics.Top)
            Assert.True(raceControls.ClientRectangle.Contains(form.cmdStartStopRace.Bounds))
            form.Close()
        End Using
    End Sub

End Class
