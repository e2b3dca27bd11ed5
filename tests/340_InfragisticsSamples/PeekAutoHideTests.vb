' Opens the sample form's nav bar peek with a synthetic hover, then moves the pointer away and
' times how long the peek survives. Both delays are set through the form's numeric editors, so the
' form's own handlers pass them to the bar. Showing and hiding happen on timers, so both phases
' poll the message loop.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinOfficeNavBar
Imports Xunit

' The nav bar's peek closes by itself the Auto Hide Delay after the pointer has left it and its item.
Public Class PeekAutoHideTests

    <Fact>
    Public Sub PeekTheMouseLeft_ClosesAfterTheAutoHideDelay()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
            Dim bar = DirectCast(form.GetType().GetProperty("ultraOfficeNavBar1", flags).GetValue(form, Nothing), UltraOfficeNavBar)
            DirectCast(form.GetType().GetProperty("neAutoShowDelay", flags).GetValue(form, Nothing), UltraNumericEditor).Value = 1
            ' A show delay of 1 makes the peek open almost at once. The hide delay of 200 is what
            ' the final timing check measures against.
            DirectCast(form.GetType().GetProperty("neAutoHideDelay", flags).GetValue(form, Nothing), UltraNumericEditor).Value = 200
            ' The real cursor is placed where the synthetic move says the pointer is.
            Cursor.Position = bar.PointToScreen(New Point(100, 10))
            GetType(Control).GetMethod("OnMouseMove", flags).Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.None, 0, 100, 10, 0)})
            Dim peek As Form = Nothing
            ' Polls up to 300 × 10 ms, about 3 s, and treats any visible form other than the main
            ' form as the peek.
            For i = 1 To 300
                Application.DoEvents()
                Threading.Thread.Sleep(10)
                peek = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                If peek IsNot Nothing Then Exit For
            Next
            Assert.NotNull(peek)

            ' A screen point far from the bar and its item, so that the hide countdown starts.
            Cursor.Position = New Point(1270, 1010)
            Dim waited = Stopwatch.StartNew()
            While Not peek.IsDisposed AndAlso waited.ElapsedMilliseconds < 5000
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            Assert.True(peek.IsDisposed)
            ' At least 150 must have elapsed, so a peek that closed immediately fails. The lower
            ' bound sits below 200 to allow for timer granularity.
            Assert.True(waited.ElapsedMilliseconds >= 150)
        Finally
            form.Close()
        End Try
    End Sub
End Class
