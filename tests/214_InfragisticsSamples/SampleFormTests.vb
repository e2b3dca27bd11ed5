' Checks that the sample form's two option sets drive the tree's node style and view style, and
' that the reset button restores the styles the tree starts with. Each test shows the form, pumps
' messages, finds the controls by name and closes the form in Finally.
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub OptionSets_SetTreeStyles_AndResetRestoresStartStyles()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = Find(Of UltraTree)(form, "ultraTree1")
            Dim nodeStyles = Find(Of UltraOptionSet)(form, "osNodeStyle")
            Dim viewStyles = Find(Of UltraOptionSet)(form, "osViewStyle")
            ' The load step must have bound the tree before the styles are checked.
            Assert.NotNull(tree.DataSource)
            ' One item per enum value, so an item's index is its style.
            Assert.Equal([Enum].GetValues(GetType(NodeStyle)).Length, nodeStyles.Items.Count)
            Assert.Equal(CType(5, NodeStyle), tree.Override.NodeStyle)
            Assert.Equal(ViewStyle.Standard, tree.ViewStyle)

            ' Index 2 gives CheckBoxTriState in the node set and OutlookExpress in the view set.
            nodeStyles.CheckedIndex = 2
            viewStyles.CheckedIndex = 2
            Assert.Equal(NodeStyle.CheckBoxTriState, tree.Override.NodeStyle)
            Assert.Equal(ViewStyle.OutlookExpress, tree.ViewStyle)

            Find(Of UltraButton)(form, "btnReset").PerformClick()
            Assert.Equal(CType(5, NodeStyle), tree.Override.NodeStyle)
            Assert.Equal(ViewStyle.Standard, tree.ViewStyle)
            ' Reset also moves the option sets back to the start styles' items: index 5 for the
            ' node style and 1 for Standard.
            Assert.Equal(5, nodeStyles.CheckedIndex)
            Assert.Equal(1, viewStyles.CheckedIndex)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FreeFormViewOption_RedrawsTheTree_ShowingTheFieldsOfEachNode()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = Find(Of UltraTree)(form, "ultraTree1")
            Dim redrawn = False
            ' The handler records whether the tree was invalidated, which shows the tree redraws
            ' when the view style changes.
            AddHandler tree.Invalidated, Sub(s, e) redrawn = True
            ' The enum value is used as the index, which works only while the items follow the
            ' ViewStyle order.
            Find(Of UltraOptionSet)(form, "osViewStyle").CheckedIndex = ViewStyle.FreeForm
            Assert.True(redrawn)
            ' Takes the first node text element found in the tree's element tree; in free-form
            ' view it shows the field name and value together.
            Dim label = DirectCast(tree.UIElement.GetDescendant(GetType(NodeTextUIElement)), NodeTextUIElement)
            Assert.Equal("Name: Fiction", label.Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
