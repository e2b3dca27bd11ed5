' Drives the grid-bag layout sample: each test shows a fresh form, clicks explorer bar items
' through the protected OnMouseDown and checks which of the four panels is visible, the
' description label's text and where the layout puts the buttons.
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own form, shown in the
    ''' constructor and closed in Dispose.
    ''' </summary>
    Private ReadOnly form As New WinGridBagLayoutPanel.Form1()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches the whole control tree by name; Single fails the test when the name matches no
        ' control or several.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Function ShownPanels() As String()
        Return Enumerable.Range(1, 4).Select(Function(i) Find(Of UltraPanel)("ultraPanel" & i)).Where(Function(p) p.Visible).Select(Function(p) p.Name).ToArray()
    End Function

    ''' <summary>Clicks the explorer bar item, as the user does.</summary>
    Private Sub ClickItem(index As Integer)
        Dim bar = Find(Of UltraExplorerBar)("ultraExplorerBar1")
        Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' The item is hit at x 30 and y index * 22 + 15, so item 0 is clicked at y 15 and item 3
        ' at y 81.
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
        ' Panel 1 already shows on load, so for item 0 another item is clicked first, making the
        ' switch back observable.
        If item = 0 Then ClickItem(2)

        ClickItem(item)

        Assert.Equal(New String() {panel}, ShownPanels())
        Assert.Equal(DockStyle.Fill, Find(Of UltraPanel)(panel).Dock)
        Assert.StartsWith(description, Find(Of UltraLabel)("ultraLabel1").Text)
    End Sub

    <Fact>
    Public Sub ClickingAnItemOfAnotherKey_ChangesNothing()
        ClickItem(3)
        ' The first click shows ultraPanel4; after item 3's key is changed, clicking it again must
        ' leave that panel the only one shown.
        Find(Of UltraExplorerBar)("ultraExplorerBar1").Groups(0).Items(3).Key = "Other"

        ClickItem(3)

        Assert.Equal(New String() {"ultraPanel4"}, ShownPanels())
    End Sub

    <Fact>
    Public Sub Panels_LayTheirButtonsOutByInsetsAnchorsAndWeights()
        Dim b = Function(n As Integer) Find(Of Control)("ultraButton" & n)
        ' Insets: button 3 sits 10 pixels right of button 1's column and 15 below its row.
        Assert.Equal(b(1).Left + 10, b(3).Left)
        Assert.Equal(b(1).Bottom + 15, b(3).Top)
        ' Anchor: the nine buttons lie apart from each other.
        ClickItem(1)
        Dim anchored = New Integer() {5, 6, 15, 16, 17, 18, 19, 20, 21}.Select(b).ToList()
        ' Each button intersects only itself, so every count is exactly 1.
        Assert.All(anchored, Sub(x) Assert.Equal(1, anchored.Where(Function(y) y.Bounds.IntersectsWith(x.Bounds)).Count()))
        ' Weight: column 0 (weight 20) gains twice what column 1 (weight 10) gains; column 2 (no weight) keeps its preferred 75.
        ClickItem(3)
        ' Compared to 1 decimal place, so a ratio such as 1.96 still counts as 2.0.
        Assert.Equal(2.0, (b(9).Width - 101) / (b(10).Width - 231), 1)
        Assert.Equal(75, b(11).Width)
    End Sub

End Class
