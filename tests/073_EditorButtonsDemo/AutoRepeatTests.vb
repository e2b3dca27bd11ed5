' Checks that holding the numeric editor's shown Plus button keeps stepping the value. The button
' is found among the editor's children and grandchildren, and a left press is delivered through
' the protected OnMouseDown. The message loop is pumped until the value reaches 3 or ten seconds
' pass, so a stuck repeat fails the assert rather than hanging. Only then is the button released.
Imports System.Reflection
Imports EditorButtonsDemo
Imports Xunit

Public Class AutoRepeatTests

    <Fact>
    Public Sub HoldingPlus_StepsTheNumericEditorAgainAndAgain()
        Dim dialog As New MainDialog()
        Try
            dialog.Show()
            Dim editor = dialog.ultraNumericEditor1
            editor.Value = 0
            ' Its buttons show once it is made (its page shown).
            Assert.NotEqual(IntPtr.Zero, editor.Handle)
            Dim all = Function(c As Control) c.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(child.Controls.Cast(Of Control)()))
            Dim plus = all(editor).OfType(Of Button)().First(Function(b) b.Text = "Plus")
            Dim press = Sub(method As String) GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(plus, {New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)})
            press("OnMouseDown")
            Dim held = Stopwatch.StartNew()
            While Convert.ToDecimal(editor.Value) < 3D AndAlso held.ElapsedMilliseconds < 10000
                Application.DoEvents()
            End While
            press("OnMouseUp")
            Assert.True(Convert.ToDecimal(editor.Value) >= 3D)
        Finally
            dialog.Close()
        End Try
    End Sub

End Class
