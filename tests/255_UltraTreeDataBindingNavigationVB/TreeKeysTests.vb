' Sends keys to the flights tree after Load and checks the active node, the expansion and the
' ticket box after each key. Keys are delivered by calling Control's protected OnKeyDown through
' reflection.
Imports System.Reflection
Imports UltraTree_DataBinding_Navigation_VB
Imports Xunit

Public Class TreeKeysTests

    ' A key pressed on the focused tree.
    Private Shared Sub Press(tree As Control, keyData As Keys)
        ' Calling OnKeyDown directly skips the message loop and IsInputKey, which is why the test
        ' checks IsInputKey on its own.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, {New KeyEventArgs(keyData)})
    End Sub

    <Fact>
    Public Sub ArrowKeysHomeAndEnd_MoveTheActiveNode_AndExpandAndCollapseIt()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = form.ultraTreeFlights
            tree.Focus()
            tree.ActiveNode = tree.Nodes(0)
            ' True means a real Down key is passed to the tree rather than being used by the form
            ' to move focus.
            Assert.True(DirectCast(GetType(Control).GetMethod("IsInputKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, {Keys.Down}), Boolean))
            Press(tree, Keys.Down)
            Assert.Same(tree.Nodes(1), tree.ActiveNode)
            Press(tree, Keys.Up)
            ' Up returns to the first spaceport, and Right on that collapsed node expands it.
            Press(tree, Keys.Right)
            Assert.True(tree.Nodes(0).Expanded)
            ' Right on an expanded node goes to its first child, Left back to the parent and then collapses it.
            Press(tree, Keys.Right)
            Assert.Same(tree.Nodes(0).Nodes(0), tree.ActiveNode)
            Press(tree, Keys.Down)
            ' Down from the first flight reaches its second flight, giving the same T1021 as
            ' activating that node directly.
            Assert.Equal("T1021", form.txtTicket.Text)
            Press(tree, Keys.Left)
            Assert.Same(tree.Nodes(0), tree.ActiveNode)
            Press(tree, Keys.Left)
            Assert.False(tree.Nodes(0).Expanded)
            ' End: Orbital Station, whose flight's passengers show.
            Press(tree, Keys.End)
            ' With the first node collapsed, the last visible node is the fifth root.
            Assert.Same(tree.Nodes(4), tree.ActiveNode)
            Assert.Equal("T1013", form.txtTicket.Text)
            Press(tree, Keys.Home)
            Assert.Same(tree.Nodes(0), tree.ActiveNode)
        Finally
            form.Close()
        End Try
    End Sub

End Class
