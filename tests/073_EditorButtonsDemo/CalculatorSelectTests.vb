Imports System.Reflection
Imports EditorButtonsDemo
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' The calculator drop-down's spin and clear handlers select the editor's text, so the next key replaces it;
' the editor works on the control's own text box.
Public Class CalculatorSelectTests

    <Fact>
    Public Sub AfterASpinOrAClear_TheShownNumberIsSelected_AndATypedKeyReplacesIt()
        Dim dialog As New MainDialog()
        Try
            dialog.Show()
            dialog.ultraTabControl2.SelectedTab = dialog.ultraTabControl2.Tabs(3)
            Application.DoEvents()
            Dim editor = dialog.ultraCalculatorDropDown1
            editor.Focus()
            editor.Text = "7"
            editor.ButtonsRight.OfType(Of SpinEditorButton)().Single().PerformClick(SpinButtonItem.Next)
            Assert.Equal("8", editor.SelectedText)
            ' The key 3 as the keyboard brings it to the editor.
            Dim key = Message.Create(editor.Handle, &H102, New IntPtr(AscW("3"c)), IntPtr.Zero)
            GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, {key})
            Assert.Equal("3", editor.Text)
            DirectCast(editor.ButtonsLeft(0), EditorButton).PerformClick()
            Assert.Equal("0", editor.SelectedText)
        Finally
            dialog.Close()
        End Try
    End Sub

End Class
