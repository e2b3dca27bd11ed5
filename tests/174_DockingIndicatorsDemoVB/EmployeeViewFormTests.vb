' Checks the employee view form, which reads its employees from employees.xml and shows them in an
' explorer bar, a reporting-hierarchy tree, a surname list and a details grid. Run is shared with
' the other docking test classes. It puts the data file where the form looks for it, shows the
' form and passes it to the check. Afterwards it closes the form and removes only a file it copied
' itself. The selection tests pick an employee in one control and expect the same key in the
' others and that employee's name in the grid.
Imports System.IO
Imports DockingIndicators_Demo_VB
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class EmployeeViewFormTests

    ' The form reads employees.xml in the folder above the running exe's folder; under the test
    ' runner that is the runner's package folder, so the test puts the part's file there while it runs.
    Friend Shared Function Run(ByVal check As Action(Of EmployeeViewForm)) As Boolean
        ' Two GetDirectoryName calls step from the exe's path to its folder and then to that
        ' folder's parent.
        Dim target = Path.Combine(Path.GetDirectoryName(Path.GetDirectoryName(Application.ExecutablePath)), "employees.xml")
        ' An existing file is left in place and not deleted afterwards; only a copy made here is
        ' removed.
        Dim made = Not File.Exists(target)
        ' The source copy sits beside the test assembly.
        If made Then File.Copy(Path.Combine(Path.GetDirectoryName(GetType(EmployeeViewFormTests).Assembly.Location), "employees.xml"), target)
        Dim form As New EmployeeViewForm()
        Try
            form.Show()
            check(form)
        Finally
            form.Close()
            ' The copy is removed in the Finally block, so a failing check does not leave it
            ' behind.
            If made Then File.Delete(target)
        End Try
        Return True
    End Function

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function GridName(ByVal form As Form) As String
        ' The grid shows the selected employee, so row 0's Name cell names whoever is currently
        ' selected.
        Return Find(Of UltraGrid)(form, "ultraGrid1").Rows(0).Cells("Name").Value.ToString()
    End Function

    <Fact>
    Public Sub Load_FillsTheBarTheTreesAndShowsTheFirstEmployee()
        Run(Sub(form)
                Dim bar = Find(Of UltraExplorerBar)(form, "ultraExplorerBar1")
                ' The ENGINEER group's items are listed in alphabetical order of first name.
                Assert.Equal(New String() {"Anna Kowalski", "James Whitfield", "Peter Novak", "Samuel Adeyemi"}, bar.Groups("ENGINEER").Items.Select(Function(i) i.Text))
                Dim hierarchy = Find(Of UltraTree)(form, "ultraTreeHierarchy")
                ' The hierarchy tree has a single root, the employee at the top of the reporting
                ' chain.
                Assert.Equal("Laura Bennett", hierarchy.Nodes.Single().Text)
                ' Peter Novak (6) reports to Daniel Okafor (4), who reports to Martin Hale (2).
                Assert.Equal("Daniel Okafor", hierarchy.GetNodeByKey("6").Parent.Text)
                Assert.Equal("Martin Hale", hierarchy.GetNodeByKey("4").Parent.Text)
                ' On load the grid shows Samuel Adeyemi, who is expected to be the first employee
                ' selected.
                Assert.Equal("Samuel Adeyemi", GridName(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub ListTree_ShowsTwoWordNamesSurnameFirst()
        Run(Sub(form)
                Dim list = Find(Of UltraTree)(form, "ultraTreeList")
                Assert.Equal("Novak, Peter", list.GetNodeByKey("6").Text)
                ' The list tree holds all 12 employees as top-level nodes, keyed by employee id.
                Assert.Equal(12, list.Nodes.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ListTree_ReadsInSurnameOrder()
        Run(Sub(form)
                Dim list = Find(Of UltraTree)(form, "ultraTreeList")
                Assert.Equal(New String() {"Adeyemi, Samuel", "Bennett, Laura", "Fitzgerald, Nora"}, list.Nodes.Take(3).Select(Function(n) n.Text))
                ' The last of the 12 nodes, at index 11, is the surname that sorts last.
                Assert.Equal("Whitfield, James", list.Nodes(11).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingInTheList_SelectsTheEmployeeEverywhere()
        Run(Sub(form)
                Dim list = Find(Of UltraTree)(form, "ultraTreeList")
                ' Selecting node 10 in the list must move the grid, the hierarchy tree's active
                ' node and the bar's checked item to employee 10.
                list.GetNodeByKey("10").Selected = True
                Assert.Equal("Oliver Grant", GridName(form))
                Assert.Equal("10", Find(Of UltraTree)(form, "ultraTreeHierarchy").ActiveNode.Key)
                Assert.Equal("10", Find(Of UltraExplorerBar)(form, "ultraExplorerBar1").CheckedItem.Key)
                Assert.Equal("555-0110", Find(Of UltraGrid)(form, "ultraGrid1").Rows(0).Cells("Telephone").Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckingABarItem_SelectsTheEmployeeInBothTrees()
        Run(Sub(form)
                Dim bar = Find(Of UltraExplorerBar)(form, "ultraExplorerBar1")
                bar.CheckedItem = bar.GetItemByKey("5")
                Assert.Equal("Grace Lindqvist", GridName(form))
                Assert.Equal("5", Find(Of UltraTree)(form, "ultraTreeHierarchy").ActiveNode.Key)
                Assert.Equal("5", Find(Of UltraTree)(form, "ultraTreeList").ActiveNode.Key)
                ' Checking an item in another group also switches the bar to that item's group.
                Assert.Same(bar.Groups("MANAGEMENT"), bar.SelectedGroup)
                ' The grid holds only the selected employee's row.
                Assert.Equal(1, Find(Of UltraGrid)(form, "ultraGrid1").Rows.Count)
            End Sub)
    End Sub

    Private Shared Sub Raise(control As Control, method As String, e As MouseEventArgs)
        ' Passing the parameter types selects the overload that takes a MouseEventArgs.
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(MouseEventArgs)}, Nothing).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub DraggingACaption_OntoTheDetailsArea_DocksThePaneThere()
        Run(Sub(form)
                Dim employees = form.ultraDockManager1.PaneFromControl(form.ultraTreeList)
                Dim details = form.ultraDockManager1.PaneFromControl(form.ultraGrid1).DockAreaPane
                Dim window = employees.DockableWindow
                ' The drop point is (20, 30) inside the details grid, expressed in the dragged
                ' window's client coordinates.
                Dim target = window.PointToClient(form.ultraGrid1.PointToScreen(New Point(20, 30)))
                Raise(window, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 30, 8, 0))
                ' The first move, with the left button held, starts the drag before the pointer
                ' reaches the target.
                Raise(window, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 60, 40, 0))
                Raise(window, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, target.X, target.Y, 0))
                ' Mono reports a captured release outside the window at a wrong place.
                Raise(window, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, target.X, -1, 0))
                Assert.Same(details, employees.DockAreaPane)
            End Sub)
    End Sub

End Class
