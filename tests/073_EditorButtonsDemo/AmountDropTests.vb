Imports EditorButtonsDemo
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' An amount typed into the Amount editor is its Value when the drop button's handler seeds the calculator from
' it, before the editor is left; text that is no amount leaves the Value as it was.
Public Class AmountDropTests
    Implements IDisposable

    Private ReadOnly dialog As New MainDialog()

    Public Sub New()
        dialog.Show()
        dialog.ultraTabControl2.SelectedTab = dialog.ultraTabControl2.Tabs(4)
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialog.Close()
    End Sub

    Private Sub Click(parent As Control, text As String)
        MainDialogTests.Raise(parent.Controls.OfType(Of Button)().Single(Function(b) b.Text = text), "OnClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub TheCalculator_StartsFromTheTypedAmount_AndItsResultGoesBack()
        Dim editor = dialog.ultraCurrencyEditor1
        editor.Value = 130D
        editor.Focus()
        editor.Text = "40"
        Click(editor, "▼")
        Assert.Equal("40", dialog.ultraCalculator1.Text)
        Click(dialog.ultraCalculator1, "+")
        Click(dialog.ultraCalculator1, "2")
        Click(dialog.ultraCalculator1, "=")
        Assert.Equal(42D, editor.Value)
        editor.Focus()
        editor.Text = String.Empty
        Click(editor, "▼")
        Assert.Equal("42", dialog.ultraCalculator1.Text)
        Assert.Equal(42D, editor.Value)
    End Sub
End Class
