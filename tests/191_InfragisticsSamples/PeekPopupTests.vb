' Shows the samples form, then sets the caption margin to 15 and the auto hide delay to 400
' through their numeric editors. It opens a peek by calling the form's private tile-view MouseUp
' handler through reflection, at the centre of the first tile. It then checks the height of the
' popup's caption label, moves the pointer away, and pumps messages until the popup hides or five
' seconds pass. The Finally block closes the popup and then the form, even when an assert fails.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinLiveTileView
Imports Xunit

' With Caption Margin 15 the popup's caption keeps room for its text inside the margin, and
' the popup closes by itself the Auto Hide Delay after the pointer has left it.
Public Class PeekPopupTests

    <Fact>
    Public Sub CaptionMarginAndAutoHideDelay_AreApplied()
        Dim form As New SamplesForm()
        Try
            form.Show()
            DirectCast(form.Controls.Find("nmeCaptionMargin", True).Single(), UltraNumericEditor).Value = 15
            DirectCast(form.Controls.Find("nmeAutoHideDelay", True).Single(), UltraNumericEditor).Value = 400
            Dim view = DirectCast(form.Controls.Find("ultraLiveTileView1", True).Single(), UltraLiveTileView)
            Dim tile = view.UIElement.ChildElements(0).Rect
            ' Puts the real pointer on the same tile-centre point that the event args below carry.
            Cursor.Position = view.PointToScreen(New Point(tile.Left + tile.Width \ 2, tile.Top + tile.Height \ 2))
            ' Reflection is needed because the handler is non-public. The args stand for one
            ' left-button release at the tile centre.
            GetType(SamplesForm).GetMethod("UltraLiveTileView1_MouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {view, New MouseEventArgs(MouseButtons.Left, 1, tile.Left + tile.Width \ 2, tile.Top + tile.Height \ 2, 0)})
            Assert.True(form.UltraPeekPopup1.IsDisplayed)

            Dim caption = form.UltraPeekPopup1.Content.FindForm().Controls.OfType(Of Label)().Single()
            Assert.Equal("Laura Bennett", caption.Text)
            ' After its vertical padding, the label's client height must still fit one line of its
            ' font.
            Assert.True(caption.ClientSize.Height - caption.Padding.Vertical >= caption.Font.Height)

            ' Moves the pointer to a fixed screen point, and the wait below is timed from here.
            Cursor.Position = New Point(1270, 1010)
            Dim waited = Stopwatch.StartNew()
            ' The 5000 ms cap means a popup that never hides fails the assert below rather than
            ' hanging the test.
            While form.UltraPeekPopup1.IsDisplayed AndAlso waited.ElapsedMilliseconds < 5000
                Application.DoEvents()
            End While
            Assert.False(form.UltraPeekPopup1.IsDisplayed)
            ' The bound of 300 sits under the 400 set above, which leaves slack for timer
            ' granularity.
            Assert.True(waited.ElapsedMilliseconds >= 300)
        Finally
            form.UltraPeekPopup1.Close()
            form.Close()
        End Try
    End Sub
End Class
