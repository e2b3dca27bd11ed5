' Opens the activity indicator sample form for each test and checks that its controls drive the
' indicator. Run finds the indicator by name, passes it to the check and closes the form in
' Finally. Each test changes one button, combo, track bar or text editor and reads the matching
' indicator property or label text.
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraActivityIndicator
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Sub Run(ByVal check As Action(Of SampleForm, UltraActivityIndicator))
        Dim form As New SampleForm()
        Try
            form.Show()
            check(form, Find(Of UltraActivityIndicator)(form, "ultraActivityIndicator1"))
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' Passing True searches nested containers too, and Single throws if the name matches no
        ' control or several.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_PassesTheStartingValuesToTheIndicator()
        Run(Sub(form, indicator)
                Assert.Equal(70, indicator.MarqueeMarkerWidth)
                Assert.Equal(70, indicator.AnimationSpeed)
                Assert.True(indicator.AnimationEnabled)
                Assert.Equal("Working...", indicator.AnimationEnabledText)
                Assert.Equal("Idle", indicator.Text)
                Assert.Equal("Marquee Marker Width = 70", Find(Of UltraLabel)(form, "lblMarqueeWidth").Text)
                Assert.Equal(2, Find(Of UltraComboEditor)(form, "cmbMarqueeStyle").Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub StartStop_TogglesTheAnimationAndNamesTheNextAction()
        Run(Sub(form, indicator)
                Dim button = Find(Of UltraButton)(form, "btnStartStop")
                ' The indicator starts animated, so the first click stops it and the button then
                ' offers Start. The second click restores both.
                button.PerformClick()
                Assert.False(indicator.AnimationEnabled)
                Assert.Equal("Start", button.Text)
                button.PerformClick()
                Assert.True(indicator.AnimationEnabled)
                Assert.Equal("Stop", button.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MarqueeStyleAndViewStyle_SetTheIndicator()
        Run(Sub(form, indicator)
                ' Index 1 of the marquee list is expected to map to Bounce, and index 2 of the
                ' view-style list to WindowsVista.
                Find(Of UltraComboEditor)(form, "cmbMarqueeStyle").SelectedIndex = 1
                Assert.Equal(MarqueeAnimationStyle.Bounce, indicator.MarqueeAnimationStyle)
                Find(Of UltraComboEditor)(form, "cmbViewStyle").SelectedIndex = 2
                Assert.Equal(ActivityIndicatorViewStyle.WindowsVista, indicator.ViewStyle)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrackBars_SetWidthAndSpeedAndTheirLabels()
        Run(Sub(form, indicator)
                Find(Of UltraTrackBar)(form, "utbMarqueeWidth").Value = 120
                Find(Of UltraTrackBar)(form, "utbAnimationSpeed").Value = 15
                Assert.Equal(120, indicator.MarqueeMarkerWidth)
                Assert.Equal(15, indicator.AnimationSpeed)
                Assert.Equal("Animation Speed = 15", Find(Of UltraLabel)(form, "lblAnimationSpeed").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Texts_AreCopiedToTheIndicatorAndAnEmptyTextClearsIt()
        Run(Sub(form, indicator)
                Find(Of UltraTextEditor)(form, "txtInProgress").Text = "Loading"
                ' An empty text is copied as it is and clears the indicator's Text instead of
                ' leaving "Idle".
                Find(Of UltraTextEditor)(form, "txtNotInProgress").Text = ""
                Assert.Equal("Loading", indicator.AnimationEnabledText)
                Assert.Equal("", indicator.Text)
            End Sub)
    End Sub

End Class
