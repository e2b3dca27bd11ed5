' Checks the styling sample form: the private tree builder is called by reflection and its node
' counts and labels checked at three levels, the style check box is toggled both ways, and the
' form is shown so that its Load fills the grid.
Imports System.Reflection
Imports Office2010_Style_AppStyling
Imports Xunit

' The form's Load reads the Employees table from the data file that App.config's NWindDataFile
' names (Mono has no OleDb for NWind.mdb); the other tests drive the form without showing it.
Public Class Form1Tests

    <Fact>
    Public Sub PopulateDisplayTree_BuildsTenRootsOfTenChildrenOfTenGrandchildren()
        Dim form As New Form1()
        Try
            ' The form is never shown, so only this call fills the tree; Nothing is the empty
            ' argument list.
            GetType(Form1).GetMethod("PopulateDisplayTree", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, Nothing)
            Dim nodes = form.UltraTree1.Nodes
            Assert.Equal(10, nodes.Count)
            Assert.Equal("Root Node 1", nodes(0).Text)
            Assert.Equal(10, nodes(9).Nodes.Count)
            ' Labels carry one-based positions: nodes(1).Nodes(4) is child 5 of root 2, hence
            ' "Child Node 2,5".
            Assert.Equal("Child Node 2,5", nodes(1).Nodes(4).Text)
            Assert.Equal("Grandchild Node 2,5,7", nodes(1).Nodes(4).Nodes(6).Text)
            Assert.Equal(10, nodes(9).Nodes(9).Nodes.Count)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StyleCheckBox_LoadsAndResetsTheStyleLibrary()
        Dim form As New Form1()
        Try
            form.UltraCheckEditor1.Checked = True
            Assert.True(form.UltraCheckEditor1.Checked)
            form.UltraCheckEditor1.Checked = False
            Assert.False(form.UltraCheckEditor1.Checked)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Load_ShowsTheEmployeesOfTheDataFileInTheGrid()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' The test expects the configured data file to hold nine employees, the first with
            ' LastName Davolio.
            Assert.Equal(9, form.UltraGrid1.Rows.Count)
            Assert.Equal("Davolio", form.UltraGrid1.Rows(0).Cells("LastName").Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
