Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New WinGridBagLayoutPanel.Form1()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Function ShownPanels() As String()
        Return Enumerable.Range(1, 4).Select(Function(i) Find(Of UltraPanel)("ultraPanel" & i)).Where(Function(p) p.Visible).Select(Function(p) p.Name).ToArray()
    End Function

    ''' <summary>Clicks the explorer bar item, as the user does.</summary>
    Private Sub ClickItem(index As Integer)
        Dim bar = Find(Of UltraExplorerBar)("ultraExplorerBar1")
        Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        onMouseDown.Invoke(bar, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 30, index * 22 + 15, 0)})
    End Sub

    <Fact>
    Public Sub Load_ShowsTheInsetsPanel_AndItsDescription()
        Assert.Equal(New String() {"ultraPanel1"}, ShownPanels())
        Assert.Equal(DockStyle.Fill, Find(Of UltraPanel)("ultraPanel1").Dock)
        Assert.StartsWith("Insets:", Find(Of UltraLabel)("ultraLabel1").Text)
    End Sub

    <Theory>
    <InlineData(1, "ultraPanel2", "Anchor:")>
    <InlineData(2, "ultraPanel3", "Preferred size:")>
    <InlineData(3, "ultraPanel4", "Weight:")>
    <InlineData(0, "ultraPanel1", "Insets:")>
    Public Sub ClickingAnItem_ShowsOnlyItsPanel_AndItsDescription(item As Integer, panel As String, description As String)
        If item = 0 Then ClickItem(2)

        ClickItem(item)

        Assert.Equal(New String() {panel}, ShownPanels())
        Assert.Equal(DockStyle.Fill, Find(Of UltraPanel)(panel).Dock)
        Assert.StartsWith(description, Find(Of UltraLabel)("ultraLabel1").Text)
    End Sub

    <Fact>
    Public Sub ClickingAnItemOfAnotherKey_ChangesNothing()
        ClickItem(3)
        Find(Of UltraExplorerBar)("ultraExplorerBar1").Groups(0).Items(3).Key = "Other"

        ClickItem(3)

        Assert.Equal(New String() {"ultraPanel4"}, ShownPanels())
    End Sub

End Class
