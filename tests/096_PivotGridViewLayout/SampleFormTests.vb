' Drives the pivot grid sample form through its option controls and checks that each one reaches
' the grid. Every test goes through Run, which shows a new form, lets pending messages run, and
' passes the form and its grid to the lambda. Run closes the form even if the lambda throws. Find
' looks up controls by name at any depth of nesting.
Imports Infragistics.Olap.Xmla
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinPivotGrid
Imports Infragistics.Win.UltraWinPivotGrid.DataSelector
Imports PivotGridViewLayout
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Searches nested containers too; Single throws when the name matches no control or more than
    ''' one, so a renamed or duplicated control fails the test at the lookup.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub Run(test As Action(Of SampleForm, UltraPivotGrid))
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Lets the form finish its load-time work before the test reads the grid's settings.
            Application.DoEvents()
            test(form, Find(Of UltraPivotGrid)(form, "UltraPivotGrid1"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Start_BindsGridAndSelectorToOneSourceAndAppliesTheMetroLibrary()
        Run(Sub(form, grid)
                Dim source = DirectCast(grid.DataSource, XmlaDataSource)
                Assert.Equal("Adventure Works", source.InitialSettings.Cube)
                Dim selector = Find(Of MdxDataSelector)(form, "mdxDataSelector1")
                ' The grid and the data selector must share the very same source object, not two
                ' equal ones.
                Assert.Same(source, selector.DataSource)
                Assert.Equal("Metro", Find(Of UltraComboEditor)(form, "cmboAppStyleLibrary").SelectedItem.DisplayText)
                Assert.Equal("Metro", grid.StyleLibraryName)
                Assert.Equal(25, grid.RowHeaderIndentation)
            End Sub)
    End Sub

    <Fact>
    Public Sub RowHeaderLayoutOption_SetsTheGridsLayout()
        Run(Sub(form, grid)
                ' Index 2 gives SuperCompact and index 1 gives Compact, so the option set's items
                ' follow that order.
                Find(Of UltraOptionSet)(form, "optionRowHeaderLayout").CheckedIndex = 2
                Assert.Equal(RowHeaderLayout.SuperCompact, grid.RowHeaderLayout)
                Find(Of UltraOptionSet)(form, "optionRowHeaderLayout").CheckedIndex = 1
                Assert.Equal(RowHeaderLayout.Compact, grid.RowHeaderLayout)
            End Sub)
    End Sub

    <Fact>
    Public Sub IndentTrackBar_SetsTheIndentAndItsLabel()
        Run(Sub(form, grid)
                Find(Of UltraTrackBar)(form, "utbRowHeaderLayoutIndent").Value = 40
                Assert.Equal(40, grid.RowHeaderIndentation)
                ' The label must end in the value after three spaces, e.g. a value of 40 gives a
                ' text ending in "   40".
                Assert.EndsWith("   40", Find(Of Control)(form, "lblRowHeaderLayoutIndent").Text)
            End Sub)
    End Sub

End Class
