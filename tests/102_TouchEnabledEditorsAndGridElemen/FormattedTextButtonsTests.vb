' Turns on the touch form's added buttons and checks the framed formatted text editor. It must
' keep a border and show one button at each edge of its client area. It must also edit its text in
' a TextBox placed exactly between the buttons, whose text flows into the editor's value.
Imports System.Reflection
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinEditors
Imports TouchEnabledEditorsAndGridElements.VB
Imports Xunit

Public Class FormattedTextButtonsTests

    <Fact>
    Public Sub AddButtons_ShowOnTheFramedFormattedTextEditor_WhichEditsBetweenThem()
        Using form As New TouchForm()
            form.Show()
            Dim check = DirectCast(form.Controls.Find("ultraCheckEditor_AddButtonRightLeft", True).Single(), UltraCheckEditor)
            check.Checked = True
            Dim editor = DirectCast(form.Controls.Find("ultraFormattedTextEditor", True).Single(), UltraFormattedTextEditor)
            Assert.NotEqual(BorderStyle.None, editor.BorderStyle)
            ' Sorting by Left puts the left button first, whatever order the controls were added
            ' in.
            Dim buttons = editor.Controls.OfType(Of Button)().OrderBy(Function(b) b.Left).ToList()
            Assert.Equal(2, buttons.Count)
            Assert.Equal(0, buttons(0).Left)
            Assert.Equal(editor.ClientSize.Width, buttons(1).Right)
            ' A click on the editor edits its text in a box between the buttons.
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, {EventArgs.Empty})
            Dim box = editor.Controls.OfType(Of TextBox)().Single()
            ' The box's edges must meet the buttons exactly, with no gap or overlap.
            Assert.Equal(buttons(0).Right, box.Left)
            Assert.Equal(buttons(1).Left, box.Right)
            ' Setting the box's text is enough to update the value, without leaving the box.
            box.Text = "typed"
            Assert.Equal("typed", editor.Value)
        End Using
    End Sub

End Class
