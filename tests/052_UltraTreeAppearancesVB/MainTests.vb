' Runs the program's Main on the test thread and closes its form at the first Application.Idle at
' which it is visible; the handler removes itself first, so Main's message loop can end and the
' closed form can then be inspected.
Imports UltraTree_Appearances_VB
Imports Xunit

Public Class MainTests

    <Fact>
    Public Sub Main_ShowsTheForm_AndEndsWhenItCloses()
        Dim shown As Form1 = Nothing
        Dim closeWhenShown As EventHandler = Nothing
        closeWhenShown = Sub(s, e)
                             shown = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                             If shown IsNot Nothing AndAlso shown.Visible Then
                                 RemoveHandler Application.Idle, closeWhenShown
                                 shown.Close()
                             End If
                         End Sub
        AddHandler Application.Idle, closeWhenShown

        Form1.Main()

        Assert.True(shown.IsDisposed)
        Assert.Equal(10, shown.DisplayTree.Nodes.Count)
    End Sub

End Class
