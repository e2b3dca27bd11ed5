' Tests SampleForm's pivot grid setup. Find looks a control up by name through the whole control
' tree. Run shows a new form, passes it and its pivot grid to the test, and closes it even when an
' assertion fails. The tests read the ADOMD source's initial settings, check that the data
' selector shares the grid's source, check the style library combo, and call the private
' LoadStyleLibrary by reflection to see what its name list records.
Imports System.Reflection
Imports Infragistics.Olap.Adomd
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinPivotGrid
Imports Infragistics.Win.UltraWinPivotGrid.DataSelector
Imports PivotGridBindingToAdomd
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' Searching all child controls and then calling Single makes a missing or duplicated name
        ' fail the test.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub Run(test As Action(Of SampleForm, UltraPivotGrid))
        Dim form As New SampleForm()
        Try
            form.Show()
            test(form, Find(Of UltraPivotGrid)(form, "UltraPivotGrid1"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_BindsGridAndSelectorToOneAdomdSource_WithTheCubesLayout()
        Run(Sub(form, grid)
                Dim source = Assert.IsType(Of AdomdDataSource)(grid.DataSource)
                Dim settings = source.InitialSettings
                ' Only the cube part is checked, since the connection string holds more than that.
                Assert.Contains("cube=""Adventure Works"";", settings.ConnectionString)
                Assert.Equal("Adventure Works DW Standard Edition", settings.Catalog)
                Assert.Equal("[Date].[Calendar]", settings.Rows)
                Assert.Equal("[Product].[Category], [Product].[Model Name]", settings.Columns)
                Assert.Equal("[Measures].[Reseller Sales Amount]", settings.Measures)
                Assert.Equal("[Sales Territory].[Sales Territory Country]", settings.Filters)
                ' Same, not Equal: the selector must use the very instance the grid is bound to.
                Assert.Same(source, Find(Of MdxDataSelector)(form, "mdxDataSelector1").DataSource)
            End Sub)
    End Sub

    <Fact>
    Public Sub StyleLibraryCombo_ListsTheEmbeddedLibraries_AndAppliesMetro()
        Run(Sub(form, grid)
                Dim combo = Find(Of UltraComboEditor)(form, "cmboAppStyleLibrary")
                ' Exactly one embedded style library resource exists, and it is the one shown and
                ' applied at load.
                Assert.Equal(New String() {"PivotGridBindingToAdomd.StyleLibraries.Metro.isl"}, SampleForm.GetStyleLibraryResourceNames())
                Assert.Equal("Metro", combo.SelectedItem.DisplayText)
                Assert.Equal("Metro", grid.StyleLibraryName)
            End Sub)
    End Sub

    <Fact>
    Public Sub ALibrary_IsLoadedOnlyOnce()
        Run(Sub(form, grid)
                Dim load = GetType(SampleForm).GetMethod("LoadStyleLibrary", BindingFlags.Instance Or BindingFlags.NonPublic)
                ' Metro is already applied after load, so loading it again must leave a single
                ' Metro entry in the list.
                load.Invoke(form, New Object() {"Metro", "PivotGridBindingToAdomd.StyleLibraries.Metro.isl"})
                load.Invoke(form, New Object() {"Other", "PivotGridBindingToAdomd.StyleLibraries.Metro.isl"})
                Dim loaded = DirectCast(GetType(SampleForm).GetField("_loadedStyleLibraryList", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), List(Of String))
                ' The second call reuses the Metro resource under a new name, and that name is
                ' both recorded and applied to the grid.
                Assert.Equal(New String() {"Metro", "Other"}, loaded.ToArray())
                Assert.Equal("Other", grid.StyleLibraryName)
            End Sub)
    End Sub

End Class
