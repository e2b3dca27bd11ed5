' Drives the tree filter sample form through its check boxes and tabs, then checks the filter
' objects on each tree and the pixels and UI elements they produce. Each form test starts from
' ShowForm, which shows the form and stops its private cue timer through reflection, and the Using
' block disposes the form afterwards. F finds a named control anywhere in the form's control tree.
' Pixels renders a tree into a bitmap, and Has searches that bitmap for a matching colour. The
' colour-splitting test calls the draw filter directly, with no form.
Imports System.Reflection
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports UltraWinTree_Filter_Samples_VB
Imports Xunit

Public Class FormTreeFilterSamplesTests

    ''' <summary>
    ''' Find with True searches nested containers such as tab pages. Single throws if the name
    ''' matches no control or several controls, and DirectCast throws if the control is not a T, so
    ''' a renamed or retyped control fails the test here.
    ''' </summary>
    Private Shared Function F(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ' Shows the form and stops its first visual cue, so no cue form outlives the test.
    Private Shared Function ShowForm() As FormTreeFilterSamples
        Dim form As New FormTreeFilterSamples()
        form.Show()
        ' cueTimer is a private instance field, so it is read with Instance and NonPublic flags;
        ' if the field is renamed, GetField returns Nothing and GetValue throws.
        Dim timer = DirectCast(GetType(FormTreeFilterSamples).GetField("cueTimer", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), Timer)
        timer.Stop()
        Return form
    End Function

    <Fact>
    Public Sub Load_FillsTheBasicTree_AndDescribesTheFirstSample()
        Using form = ShowForm()
            Dim tree = F(Of UltraTree)(form, "treeDrawBasic")
            ' Load fills the basic tree with four root nodes, and lblDraw shows the resource text
            ' of the first draw sample, with no user action needed.
            Assert.Equal(4, tree.Nodes.Count)
            Assert.Equal("WAYCOOL Wilson Pickett", tree.Nodes(2).Text)
            Assert.Equal(UltraWinTree_Filter_Samples_VB.My.Resources.DrawBasicLabel, F(Of Control)(form, "lblDraw").Text)
        End Using
    End Sub

    <Fact>
    Public Sub FilterCheckBoxes_AssignAndRemoveTheirFilters()
        Using form = ShowForm()
            ' Checking a box assigns a new filter of its type to that box's tree, and unchecking
            ' sets the property back to Nothing; the four boxes work on four different trees.
            F(Of CheckBox)(form, "checkBoxCustomColorNodeTextDrawFilter").Checked = True
            Assert.IsType(Of CustomColorNodeTextDrawFilter)(F(Of UltraTree)(form, "treeDrawBasic").DrawFilter)
            F(Of CheckBox)(form, "checkBoxCustomColorNodeTextDrawFilter").Checked = False
            Assert.Null(F(Of UltraTree)(form, "treeDrawBasic").DrawFilter)
            F(Of CheckBox)(form, "checkBoxRemoveFocusRect").Checked = True
            Assert.IsType(Of RemoveFocusRectangleDrawFilter)(F(Of UltraTree)(form, "treeRemoveFocusRect").DrawFilter)
            F(Of CheckBox)(form, "checkBoxNoVerticalScrollbarCreationFilter").Checked = True
            Assert.IsType(Of NoVerticalScrollbarCreationFilter)(F(Of UltraTree)(form, "treeCreationBasic").CreationFilter)
            F(Of CheckBox)(form, "checkBoxSmallIndentCreationFilter").Checked = True
            Assert.IsType(Of SmallIndentCreationFilter)(F(Of UltraTree)(form, "treeCreationSmallIndent").CreationFilter)
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingTabs_ResetsTheSampleLeft_AndDescribesTheNewOne()
        Using form = ShowForm()
            ' Cues are switched off before the tab change, because ShowForm stopped only the first
            ' one.
            form.ShowVisualCues = False
            F(Of CheckBox)(form, "checkBoxCustomColorNodeTextDrawFilter").Checked = True
            Dim tabs = F(Of UltraTabControl)(form, "tabControlDraw")
            ' Leaving the tab must clear the old tree's filter and uncheck its box, show the new
            ' sample's label and expand the first node of the new tree.
            tabs.SelectedTab = tabs.Tabs("drawRemoveFocusRect")
            Assert.Null(F(Of UltraTree)(form, "treeDrawBasic").DrawFilter)
            Assert.False(F(Of CheckBox)(form, "checkBoxCustomColorNodeTextDrawFilter").Checked)
            Assert.Equal(UltraWinTree_Filter_Samples_VB.My.Resources.DrawRemoveFocusRectLabel, F(Of Control)(form, "lblDraw").Text)
            Assert.True(F(Of UltraTree)(form, "treeRemoveFocusRect").Nodes(0).Expanded)
        End Using
    End Sub

    <Fact>
    Public Sub VisualCueCheckBoxes_TurnCuesOffOnBothTabs()
        Using form = ShowForm()
            ' Unchecking the draw tab's cue box clears the form property and also unchecks the
            ' creation tab's box, so the two boxes stay in step.
            F(Of CheckBox)(form, "checkBoxShowVisualCuesDraw").Checked = False
            Assert.False(form.ShowVisualCues)
            Assert.False(F(Of CheckBox)(form, "checkBoxShowVisualCuesCreation").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub CustomColorFilter_ColoursThePartsBetweenSeparatorsInTurn()
        ' Only spaces separate, and each space stays with the part before it. The three parts take
        ' the colours in turn: the first takes Blue (index 0), the second Red (1), and the third
        ' wraps back to Blue (2 mod 2 = 0). The dots inside the middle word do not split it.
        Dim filter As New CustomColorNodeTextDrawFilter({" "c}, {Color.Blue, Color.Red})
        Dim parts = filter.GetColoredParts("COOL B.B. king")
        Assert.Equal({"COOL ", "B.B. ", "king"}, parts.Select(Function(p) p.Key))
        Assert.Equal({Color.Blue, Color.Red, Color.Blue}, parts.Select(Function(p) p.Value))
        ' An empty colour array is refused with ArgumentException, since no colour would be left
        ' to cycle through.
        Assert.Throws(Of ArgumentException)(Function() New CustomColorNodeTextDrawFilter({" "c}, New Color() {}))
    End Sub

    ' The tree as drawn.
    Private Shared Function Pixels(tree As UltraTree) As Drawing.Bitmap
        ' The bitmap has the tree's size, and the whole control is drawn from its top-left corner
        ' with the filters that are set at that moment.
        Dim bmp As New Drawing.Bitmap(tree.Width, tree.Height)
        tree.DrawToBitmap(bmp, New Rectangle(0, 0, tree.Width, tree.Height))
        Return bmp
    End Function

    Private Shared Function Has(bmp As Drawing.Bitmap, test As Func(Of Color, Boolean)) As Boolean
        ' Scans column by column and returns at the first pixel that matches; it returns False
        ' only after testing every pixel.
        For x = 0 To bmp.Width - 1
            For y = 0 To bmp.Height - 1
                If test(bmp.GetPixel(x, y)) Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub DrawFilters_ColourTheNodeWords_AndLeaveOutTheFocusRectangle()
        Using form = ShowForm()
            Dim basic = F(Of UltraTree)(form, "treeDrawBasic")
            ' Strong red (R above 200, G below 80) is absent from the default drawing and present
            ' once the colour filter is on.
            Assert.False(Has(Pixels(basic), Function(c) c.R > 200 AndAlso c.G < 80))
            F(Of CheckBox)(form, "checkBoxCustomColorNodeTextDrawFilter").Checked = True
            Assert.True(Has(Pixels(basic), Function(c) c.R > 200 AndAlso c.G < 80))

            Dim tabs = F(Of UltraTabControl)(form, "tabControlDraw")
            tabs.SelectedTab = tabs.Tabs("drawRemoveFocusRect")
            Dim tree = F(Of UltraTree)(form, "treeRemoveFocusRect")
            ' Focus and an active first node make the tree draw a focus rectangle, and the bitmaps
            ' are taken before and after the removal filter is switched on.
            tree.Focus()
            tree.ActiveNode = tree.Nodes(0)
            Dim withFocus = Pixels(tree)
            F(Of CheckBox)(form, "checkBoxRemoveFocusRect").Checked = True
            Dim withoutFocus = Pixels(tree)
            Dim differs = False
            For x = 0 To tree.Width - 1
                ' Only rows 0 to 30 are compared, the band of the first node and its focus
                ' rectangle; one differing pixel there is enough.
                For y = 0 To 30
                    differs = differs OrElse withFocus.GetPixel(x, y) <> withoutFocus.GetPixel(x, y)
                Next
            Next
            Assert.True(differs)
        End Using
    End Sub

    <Fact>
    Public Sub CustomColorFilter_LeavesTheSeparatorsSpaceBetweenTheWords()
        Using form = ShowForm()
            Dim basic = F(Of UltraTree)(form, "treeDrawBasic")
            F(Of CheckBox)(form, "checkBoxCustomColorNodeTextDrawFilter").Checked = True
            Dim bmp = Pixels(basic)
            ' On the first node's line, the last blue column and the first red one.
            Dim lastBlue = -1, firstRed = -1
            ' Only rows inside the first node's bounds are scanned, so colours from the other
            ' nodes do not count.
            Dim line = basic.Nodes(0).Bounds
            For x = 0 To bmp.Width - 1
                For y = line.Top To line.Bottom - 1
                    Dim c = bmp.GetPixel(x, y)
                    ' lastBlue is overwritten as x grows, so it ends as the rightmost blue column,
                    ' while firstRed is set only once, at the leftmost red column; blue marks the
                    ' first part and red the second.
                    If c.B > 150 AndAlso c.R < 100 Then lastBlue = x
                    If c.R > 150 AndAlso c.B < 100 AndAlso firstRed < 0 Then firstRed = x
                Next
            Next
            ' A gap of at least three columns shows that the space kept in the first part is drawn
            ' as empty room; on failure, the message shows both columns.
            Assert.True(firstRed - lastBlue >= 3, lastBlue & " .. " & firstRed)
        End Using
    End Sub

    <Fact>
    Public Sub CreationFilters_TakeOutTheScrollBar_AndIndentChildNodesLess()
        Using form = ShowForm()
            Dim tabs = F(Of UltraTabControl)(form, "tabControlCreation")
            ' The tab is selected before its tree's UI element hierarchy is inspected.
            tabs.SelectedTab = tabs.Tabs("creationBasic")
            Dim basic = F(Of UltraTree)(form, "treeCreationBasic")
            ' GetDescendant searches the tree's element hierarchy; once the filter is on, no
            ' scroll bar element is created, so the search returns Nothing.
            Assert.NotNull(basic.UIElement.GetDescendant(GetType(VerticalScrollbarUIElement)))
            F(Of CheckBox)(form, "checkBoxNoVerticalScrollbarCreationFilter").Checked = True
            Assert.Null(basic.UIElement.GetDescendant(GetType(VerticalScrollbarUIElement)))

            tabs.SelectedTab = tabs.Tabs("creationSmallIndent")
            Dim tree = F(Of UltraTree)(form, "treeCreationSmallIndent")
            ' A third-level node lies two indent steps in from a root node.
            Dim child = tree.Nodes(0).Nodes(0).Nodes(0)
            ' Among the node client area's children, finds the element whose context is this node
            ' and takes the left edge of its second child, the selectable area. It is a lambda so
            ' that the second call reads the layout again after the filter is set.
            Dim leftOf = Function() DirectCast(tree.UIElement.GetDescendant(GetType(NodeClientAreaUIElement)).ChildElements.First(Function(e) e.GetContext(GetType(UltraTreeNode), False) Is child).ChildElements(1), NodeSelectableAreaUIElement).Rect.Left
            Dim wide = leftOf()
            F(Of CheckBox)(form, "checkBoxSmallIndentCreationFilter").Checked = True
            ' Each of the two levels indents by SmallIndent instead of tree.Indent. For example,
            ' if Indent were 20 and SmallIndent 5, the node would move 2 × 15 = 30 pixels left.
            Assert.Equal(wide - 2 * (tree.Indent - SmallIndentCreationFilter.SmallIndent), leftOf())
        End Using
    End Sub

End Class
