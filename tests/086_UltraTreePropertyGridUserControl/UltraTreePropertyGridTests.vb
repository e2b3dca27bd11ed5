' Exercises the tree-based property grid user control. Each test sets an object on a grid docked
' in a form, then checks the nodes, cell values, labels and toolbar views. Car is a small fixture
' with two categories, a nested Engine, a Self property that points back at the car and a hidden
' property. xUnit builds a new instance for each test, so the constructor shows a fresh form and
' Dispose closes it around every test.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports UltraTreePropertyGrid_UserControl
Imports Xunit

Public Class UltraTreePropertyGridTests
    Implements IDisposable

    Public Class Engine
        <Category("Power"), Description("Power in kilowatts.")>
        Public ReadOnly Property Kilowatts As Integer
            Get
                Return 90
            End Get
        End Property
    End Class

    Public Class Car
        Private ReadOnly _engine As New Engine()

        <Category("Make"), Description("The car's name.")>
        Public ReadOnly Property Name As String
            Get
                Return "Roadster"
            End Get
        End Property

        <Category("Power"), Description("The car's engine.")>
        Public ReadOnly Property Engine As Engine
            Get
                Return _engine
            End Get
        End Property

        ''' <summary>
        ''' Self returns the car itself and has no Description, so it checks the tree's cycle
        ''' handling and the empty description text.
        ''' </summary>
        <Category("Make")>
        Public ReadOnly Property Self As Car
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' Hidden from designer serialization, so ReflectionSupport is expected to leave it out of
        ''' its property names.
        ''' </summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Secret As String
            Get
                Return "x"
            End Get
        End Property
    End Class

    Private ReadOnly form As New Form()
    Private ReadOnly grid As New UltraTreePropertyGrid()

    Public Sub New()
        grid.Dock = DockStyle.Fill
        form.Controls.Add(grid)
        ' DoEvents processes the messages queued by showing the form before any test starts.
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Shared Function Texts(nodes As TreeNodesCollection) As String()
        Return nodes.Cast(Of UltraTreeNode)().Select(Function(n) n.Text).ToArray()
    End Function

    ' Clicks the tool on the toolbar, as the user does.
    Private Sub ClickTool(caption As String)
        ' The toolbar's tools are found as menu items inside the toolbar dock areas, and Single
        ' throws unless exactly one item has this caption.
        Dim item = grid.Controls.OfType(Of UltraToolbarsDockArea)().SelectMany(Function(a) a.Controls.OfType(Of MenuStrip)()) _
            .SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)()).Single(Function(i) i.Text = caption)
        item.PerformClick()
    End Sub

    <Fact>
    Public Sub SelectedObject_ListsItsProperties_WithValuesAndSubObjects()
        grid.SelectedObject = New Car()
        Dim tree = grid.ultraTree1
        ' Both sides are sorted, so this checks only the set of top-level names, not their order,
        ' and Secret must not be among them.
        Assert.Equal({"Name", "Engine", "Self"}.OrderBy(Function(s) s), Texts(tree.Nodes).OrderBy(Function(s) s))
        Dim valueColumn = tree.ColumnSettings.RootColumnSet.Columns("Value")
        Assert.Equal("Roadster", tree.Nodes.Cast(Of UltraTreeNode)().Single(Function(n) n.Text = "Name").GetCellValue(valueColumn))
        ' Each line shows the property's name and its value.
        Dim label = DirectCast(tree.UIElement.GetDescendant(GetType(NodeTextUIElement)), NodeTextUIElement)
        ' The name and the Value cell are joined by exactly three spaces.
        Assert.Equal(tree.Nodes(0).Text & "   " & tree.Nodes(0).GetCellValue(valueColumn).ToString(), label.Text)
        Dim engineNode = tree.Nodes.Cast(Of UltraTreeNode)().Single(Function(n) n.Text = "Engine")
        Assert.Equal({"Kilowatts"}, Texts(engineNode.Nodes))
        ' The car shown again under Self is not expanded once more: it is an ancestor's value.
        Dim selfNode = tree.Nodes.Cast(Of UltraTreeNode)().Single(Function(n) n.Text = "Self")
        ' Self still gets a node of its own, but its children must not include another Self.
        Assert.DoesNotContain("Self", Texts(selfNode.Nodes))
    End Sub

    <Fact>
    Public Sub CategorizedTool_GroupsByCategory_AndAlphabeticUndoesIt()
        grid.SelectedObject = New Car()
        ClickTool("Categorized")
        Dim tree = grid.ultraTree1
        ' In the categorized view the top level holds the categories, each containing its
        ' properties, and every category starts expanded.
        Assert.Equal({"Make", "Power"}, Texts(tree.Nodes).OrderBy(Function(s) s).ToArray())
        Assert.Equal({"Name", "Self"}, Texts(tree.Nodes("Make").Nodes).OrderBy(Function(s) s).ToArray())
        Assert.True(tree.Nodes.Cast(Of UltraTreeNode)().All(Function(n) n.Expanded))

        ClickTool("Alphabetic")
        ' Switching back restores the three flat property nodes and drops the category nodes, so
        ' no node keyed "Make" remains.
        Assert.Equal(3, tree.Nodes.Count)
        Assert.Null(tree.GetNodeByKey("Make"))
    End Sub

    <Fact>
    Public Sub TheTreesProperties_ComeSorted_InBothViews()
        grid.SelectedObject = New UltraTree()
        Dim tree = grid.ultraTree1
        ' Current-culture ordering: in the categorized view the tree must match it at both levels,
        ' and in the alphabetic view at the top level.
        Dim sorted = Function(texts As String()) texts.OrderBy(Function(s) s, StringComparer.CurrentCulture).ToArray()
        ClickTool("Categorized")
        Assert.True(tree.Nodes.Count > 3)
        Assert.Equal(sorted(Texts(tree.Nodes)), Texts(tree.Nodes))
        For Each category As UltraTreeNode In tree.Nodes
            Assert.Equal(sorted(Texts(category.Nodes)), Texts(category.Nodes))
        Next
        ClickTool("Alphabetic")
        Assert.True(tree.Nodes.Count > 20)
        Assert.Equal(sorted(Texts(tree.Nodes)), Texts(tree.Nodes))
    End Sub

    <Fact>
    Public Sub SelectingAPropertyNode_ShowsItsNameAndDescription_ButACategoryNodeDoesNot()
        grid.SelectedObject = New Car()
        ClickTool("Categorized")
        Dim tree = grid.ultraTree1
        ' Power's first child is Engine, the only Car property in that category.
        tree.Nodes("Power").Nodes(0).Selected = True
        Assert.Equal("Engine", grid.lblPropertyName.Text)
        Assert.Equal("The car's engine.", grid.lblDescription.Text)
        tree.Nodes("Make").Selected = True
        ' A category node has no property behind it, so the labels keep showing the last
        ' property's name.
        Assert.Equal("Engine", grid.lblPropertyName.Text)
    End Sub

    <Fact>
    Public Sub ReflectionSupport_LeavesOutHiddenProperties_AndGivesEmptyTextsWhenNone()
        Dim support As New ReflectionSupport(New Car())
        Assert.DoesNotContain("Secret", support.PropertyNames)
        ' Self has a category but no Description attribute, which reads as an empty string, and an
        ' unknown name gives an empty category rather than an error.
        Assert.Equal("Make", support.GetPropertyCategory("Self"))
        Assert.Equal(String.Empty, support.GetPropertyDescription("Self"))
        Assert.Equal(String.Empty, support.GetPropertyCategory("Missing"))
    End Sub

    <Fact>
    Public Sub Start_HostsTheGridShowingATree()
        ' The startup form is built but not shown here, and the single grid inside it is expected
        ' to display an UltraTree.
        Using host = Program.CreateHostForm()
            Dim shown = host.Controls.OfType(Of UltraTreePropertyGrid)().Single()
            Assert.IsType(Of UltraTree)(shown.SelectedObject)
        End Using
    End Sub

    <Fact>
    Public Sub Start_ThePropertyTreeFillsTheControlBelowTheToolbar()
        Using host = Program.CreateHostForm()
            host.Show()
            Application.DoEvents()
            Dim shown = host.Controls.OfType(Of UltraTreePropertyGrid)().Single()
            ' The property tree's panel must sit below the top toolbar dock area, take more than
            ' half the control's height and all but 10 pixels of its width.
            Assert.False(shown.Panel2.Bounds.IntersectsWith(shown._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.Bounds))
            Assert.True(shown.Panel2.Height > shown.Height \ 2)
            Assert.True(shown.Panel2.Width > shown.ClientSize.Width - 10)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingAPropertyNode_ShowsItsNameAndDescription()
        grid.SelectedObject = New Car()
        ClickTool("Categorized")
        Dim tree = grid.ultraTree1
        Dim node = tree.Nodes("Power").Nodes(0)
        tree.GetNodeFromPoint(0, 0)
        ' A left click 20 pixels inside the node's left edge and halfway down it.
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, node.Bounds.Left + 20, node.Bounds.Top + node.Bounds.Height \ 2, 0)
        For Each method In {"OnMouseDown", "OnMouseUp"}
            ' OnMouseDown and OnMouseUp are protected members of Control, so they are reached
            ' through reflection with non-public instance binding.
            GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tree, New Object() {e})
        Next
        Assert.Equal("Engine", grid.lblPropertyName.Text)
        Assert.Equal("The car's engine.", grid.lblDescription.Text)
    End Sub

End Class
