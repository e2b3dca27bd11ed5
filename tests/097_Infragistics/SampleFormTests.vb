' Checks the movie sample form's tree after load, and how its view style option set and auto-fit
' check box drive the tree. Each test shows a new form inside Using, so the form is disposed
' afterwards. Controls are found by name at any depth.
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsTheMovieCategoriesWithTheirMovies_Expanded()
        Using form As New SampleForm()
            form.Show()
            Dim tree = Find(Of UltraTree)(form, "ultraTree1")
            Assert.Equal(3, tree.Nodes.Count)
            Assert.Equal("Drama", tree.Nodes(1).Text)
            Assert.Equal(3, tree.Nodes(1).Nodes.Count)
            Assert.Equal("Casablanca", tree.Nodes(1).Nodes(0).Text)
            Assert.True(tree.Nodes(2).Expanded)
        End Using
    End Sub

    <Fact>
    Public Sub ViewStyleOptions_SetTheTreesViewStyle()
        Using form As New SampleForm()
            form.Show()
            Dim tree = Find(Of UltraTree)(form, "ultraTree1")
            Dim options = Find(Of UltraOptionSet)(form, "osViewStyle")
            ' The option set's index is compared straight against ViewStyle, so index 3 must
            ' select the view style whose value is 3.
            options.CheckedIndex = 3
            Assert.Equal(CType(3, ViewStyle), tree.ViewStyle)
        End Using
    End Sub

    <Fact>
    Public Sub AutoFitColumns_FixesTheThirdViewStyleUntilUnchecked()
        Using form As New SampleForm()
            form.Show()
            Dim tree = Find(Of UltraTree)(form, "ultraTree1")
            Dim options = Find(Of UltraOptionSet)(form, "osViewStyle")
            Dim check = Find(Of UltraCheckEditor)(form, "chkAutoFitColumns")
            ' Checking auto-fit forces view style 2 and disables the option set. Unchecking goes
            ' to style 0, not back to the style used before, and enables the options again.
            check.Checked = True
            Assert.Equal(CType(2, ViewStyle), tree.ViewStyle)
            Assert.Equal(AutoFitColumns.ResizeAllColumns, tree.ColumnSettings.AutoFitColumns)
            Assert.False(options.Enabled)
            check.Checked = False
            Assert.Equal(CType(0, ViewStyle), tree.ViewStyle)
            Assert.Equal(AutoFitColumns.Disabled, tree.ColumnSettings.AutoFitColumns)
            Assert.True(options.Enabled)
        End Using
    End Sub

End Class
