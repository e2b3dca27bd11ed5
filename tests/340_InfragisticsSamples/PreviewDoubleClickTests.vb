' Hovers the sample form's nav bar until its peek grid shows, then double-clicks the first row's
' preview line and checks that a modal dialog opened. The double click does not return until that
' dialog closes, so an Application.Idle handler registered beforehand records the dialog and
' closes it. A Finally block unregisters the handler even when no dialog appeared.
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class PreviewDoubleClickTests

    ''' <summary>
    ''' Looks for a property first and falls back to a non-public instance field. A name that
    ''' matches neither makes GetField return Nothing, and the call then throws.
    ''' </summary>
    Private Shared Function Member(Of T)(ByVal form As Object, ByVal name As String) As T
        Dim p = form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If p IsNot Nothing Then Return CType(p.GetValue(form, Nothing), T)
        Return CType(form.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), T)
    End Function

    ' A double click on a peek row's preview line (its subject) opens that row's appointment dialog.
    <Fact>
    Public Sub DoubleClickOnAPreviewLine_OpensItsAppointment()
        Dim form As New SamplesForm()
        Try
            form.Show()
            ' The form's first idle pass shows the peek grid.
            Application.RaiseIdle(EventArgs.Empty)
            Dim bar = Member(Of Control)(form, "ultraOfficeNavBar1")
            Member(Of UltraNumericEditor)(form, "neAutoShowDelay").Value = 1
            ' A synthetic move over the bar starts the 1 ms show delay that opens the peek.
            GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.None, 0, 100, 10, 0)})
            Dim grid = Member(Of UltraGrid)(form, "peekContentControl")
            For i = 1 To 300
                Application.DoEvents()
                Threading.Thread.Sleep(10)
                If grid.Visible Then Exit For
            Next
            Assert.True(grid.Visible, "the peek shows")
            Assert.True(grid.Rows.Count > 0, "the week has appointments")
            ' The first row's auto-preview element gives the preview line's rectangle in grid
            ' coordinates. The double click lands 10 pixels in from its left edge, at its vertical
            ' middle.
            Dim preview As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(RowAutoPreviewUIElement), grid.Rows(0)).Rect
            Dim shown As Form = Nothing
            Dim close As EventHandler = Nothing
            close = Sub(s, e)
                        ' This runs in the dialog's own message loop. It waits for a visible modal
                        ' form, removes itself, keeps the form and closes it, which lets the
                        ' blocked double-click call return.
                        Dim open = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                        If open Is Nothing Then Return
                        RemoveHandler Application.Idle, close
                        shown = open
                        open.Close()
                    End Sub
            AddHandler Application.Idle, close
            Try
                GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 2, preview.X + 10, preview.Y + preview.Height \ 2, 0)})
            Finally
                ' Unregistering the handler again covers the case where no dialog appeared and the
                ' handler never removed itself.
                RemoveHandler Application.Idle, close
            End Try
            Assert.NotNull(shown)
        Finally
            form.Close()
        End Try
    End Sub

End Class
