Imports System.Reflection
Imports EditorButtonsDemo
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' The dropped folder tree closes on Escape and on a click elsewhere in the form, keeping the editor's value; it shows
' whole within the form; Alt+Down in the folder editor reaches its KeyDown and drops the tree, as F4 does.
Public Class DropDownTests
    Implements IDisposable

    Private ReadOnly dialog As New MainDialog()

    Public Sub New()
        dialog.Show()
        dialog.ultraTabControl2.SelectedTab = dialog.ultraTabControl2.Tabs(4)
        Application.DoEvents()
        dialog.ultraTextEditor3.Focus()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialog.Close()
    End Sub

    Private Function TreeButton() As DropDownEditorButton
        Return DirectCast(dialog.ultraTextEditor3.ButtonsRight("FolderTree"), DropDownEditorButton)
    End Function

    ''' <summary>A key press goes as Mono hands it on: through the application's message filters, then (as no dialog key) to the focused control's KeyDown.</summary>
    Private Sub Press(key As Keys)
        Dim target = FolderTreeTests.FocusedIn(dialog)
        Dim m = Message.Create(target.Handle, &H100, New IntPtr(key And Keys.KeyCode), IntPtr.Zero)
        If Application.FilterMessage(m) Then Return
        Dim isInput = CBool(GetType(Control).GetMethod("IsInputKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {key}))
        If isInput OrElse Not CBool(GetType(Control).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {key})) Then
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {New KeyEventArgs(key)})
        End If
    End Sub

    <Fact>
    Public Sub EscapeOrAClickElsewhere_ClosesTheDroppedTree_KeepingTheEditorsValue()
        dialog.ultraTextEditor3.Text = "typed"
        Press(Keys.F4)
        Assert.True(TreeButton().IsDroppedDown)
        Press(Keys.Escape)
        Assert.False(TreeButton().IsDroppedDown)
        Press(Keys.F4)
        Dim click = Message.Create(dialog.ultraStatusBar1.Handle, &H201, IntPtr.Zero, IntPtr.Zero)
        Application.FilterMessage(click)
        Assert.False(TreeButton().IsDroppedDown)
        Assert.False(TreeButton().Control.Visible)
        Assert.Equal("typed", dialog.ultraTextEditor3.Text)
    End Sub

    <Fact>
    Public Sub TheDroppedTree_ShowsWholeWithinTheForm()
        Press(Keys.F4)
        Dim tree = TreeButton().Control
        Assert.True(dialog.ClientRectangle.Contains(dialog.RectangleToClient(tree.RectangleToScreen(tree.ClientRectangle))))
    End Sub

    <Fact>
    Public Sub AltDown_InTheFolderEditor_DropsTheTree()
        Press(Keys.Alt Or Keys.Down)
        Assert.True(TreeButton().IsDroppedDown)
    End Sub

End Class
