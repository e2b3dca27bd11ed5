' Tests the scrollbar sizing form, whose four trackbars set scroll bar and arrow sizes on both a
' grid and a tree. Each slider also writes its value to a label, and a slider at 0 writes
' "Default" instead. Other tests cover the data loaded into the grid and tree, the AppStylist
' runtime editor that a button opens, and the keyed products table behind the grid.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports ScrollbarResizingVB
Imports Xunit

Public Class Form1Tests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_FillsGridAndTree_AndStartsTheSlidersAtTheSystemSizes()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            ' The grid shows 20 product rows through a DataView, and the tree has 50 nodes keyed
            ' Key0 to Key49.
            Assert.Equal(20, DirectCast(grid.DataSource, DataView).Count)
            Dim tree = Find(Of UltraTree)(form, "ultraTree1")
            Assert.Equal(50, tree.Nodes.Count)
            Assert.Equal("Tree node 49", tree.Nodes("Key49").Text)
            ' The width slider starts at the system's vertical scroll bar width, capped at 30, and
            ' its label shows the same number.
            Assert.Equal(Math.Min(30, SystemInformation.VerticalScrollBarWidth), Find(Of UltraTrackBar)(form, "vertScrollbarWidthTrackbar").Value)
            Assert.Equal(Find(Of UltraTrackBar)(form, "vertScrollbarWidthTrackbar").Value.ToString(), Find(Of UltraLabel)(form, "lblWidth").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScrollBarSliders_SizeTheBarsOfGridAndTree()
        Dim form As New Form1()
        Try
            form.Show()
            ' The scroll bar look objects are fetched before the sliders move. The asserts below
            ' therefore show that these same objects were changed.
            Dim gridLook = Find(Of UltraGrid)(form, "ultraGrid1").DisplayLayout.ScrollBarLook
            Dim treeLook = Find(Of UltraTree)(form, "ultraTree1").ScrollBarLook
            Find(Of UltraTrackBar)(form, "vertScrollbarWidthTrackbar").Value = 25
            Find(Of UltraTrackBar)(form, "horizScrollbarHeightTrackbar").Value = 22
            Assert.Equal({25, 25}, {gridLook.VerticalScrollBarWidth, treeLook.VerticalScrollBarWidth})
            Assert.Equal({22, 22}, {gridLook.HorizontalScrollBarHeight, treeLook.HorizontalScrollBarHeight})
            Assert.Equal("25", Find(Of UltraLabel)(form, "lblWidth").Text)
            Assert.Equal("22", Find(Of UltraLabel)(form, "lblHeight").Text)
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            ' Refresh lays the grid out again, so its child scroll bars take the new sizes before
            ' they are measured.
            grid.Refresh()
            Assert.Equal(25, grid.Controls.OfType(Of VScrollBar)().Single().Width)
            Assert.Equal(22, grid.Controls.OfType(Of HScrollBar)().Single().Height)
            ' The tree draws its scroll bar as a UI element, not a child control, so the width is
            ' read from that element's rectangle.
            Assert.Equal(25, Find(Of UltraTree)(form, "ultraTree1").UIElement.GetDescendant(GetType(VerticalScrollbarUIElement)).Rect.Width)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ArrowSliders_SizeTheArrowsOfGridAndTree()
        Dim form As New Form1()
        Try
            form.Show()
            Dim gridLook = Find(Of UltraGrid)(form, "ultraGrid1").DisplayLayout.ScrollBarLook
            Dim treeLook = Find(Of UltraTree)(form, "ultraTree1").ScrollBarLook
            Find(Of UltraTrackBar)(form, "vertArrowHeightTrackbar").Value = 7
            Find(Of UltraTrackBar)(form, "horizArrowWidthTrackbar").Value = 9
            Assert.Equal({7, 7}, {gridLook.VerticalScrollBarArrowHeight, treeLook.VerticalScrollBarArrowHeight})
            Assert.Equal({9, 9}, {gridLook.HorizontalScrollBarArrowWidth, treeLook.HorizontalScrollBarArrowWidth})
            Assert.Equal("7", Find(Of UltraLabel)(form, "lblArrowHeight").Text)
            Assert.Equal("9", Find(Of UltraLabel)(form, "lblArrowWidth").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ASliderAtZero_ShowsTheResetText()
        Dim form As New Form1()
        Try
            form.Show()
            ' Each pair is a slider name and its label's name. Setting the slider to 0 makes the
            ' label read "Default" instead of a number.
            For Each pair In {({"vertScrollbarWidthTrackbar", "lblWidth"}), ({"horizScrollbarHeightTrackbar", "lblHeight"}), ({"vertArrowHeightTrackbar", "lblArrowHeight"}), ({"horizArrowWidthTrackbar", "lblArrowWidth"})}
                Find(Of UltraTrackBar)(form, pair(0)).Value = 0
                Assert.Equal("Default", Find(Of UltraLabel)(form, pair(1)).Text)
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AppStylistButton_OpensTheStylingEditorOverTheForm()
        Dim form As New Form1()
        Dim caption As String = Nothing
        ' The click returns only once the editor is closed. A timer therefore polls every 200 ms,
        ' takes the caption of the editor it finds and closes it, which lets PerformClick return.
        Dim timer As New Timer() With {.Interval = 200}
        Try
            form.Show()
            AddHandler timer.Tick, Sub()
                                       ' Any open form other than the test's own form is taken to
                                       ' be the editor.
                                       Dim editor = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                       If editor IsNot Nothing Then
                                           timer.Stop()
                                           caption = editor.Text
                                           editor.Close()
                                       End If
                                   End Sub
            timer.Start()
            Find(Of UltraButton)(form, "btnAppStylist").PerformClick()
            Assert.Equal("Form1", caption)
            ' The click leaves the form's appStylistRuntime field set.
            Assert.NotNull(form.appStylistRuntime)
        Finally
            timer.Dispose()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CreateProducts_KeysTheTableByProductID()
        Dim form As New Form1()
        Try
            ' CreateProducts runs without showing the form, so the form is disposed rather than
            ' closed.
            Dim products = form.CreateProducts()
            Assert.Equal(20, products.Rows.Count)
            ' Rows.Find searches by primary key, so 20 finds the product whose ID is 20.
            Assert.Equal("Sir Rodney's Marmalade", products.Rows.Find(20)("ProductName"))
            ' A second row with ProductID 1 breaks the key's uniqueness, so Add throws
            ' ConstraintException.
            Assert.Throws(Of ConstraintException)(Sub() products.Rows.Add(New Object() {1, "Copy", 1, 1, "", 1.0, 0, 0, 0, 0}))
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
