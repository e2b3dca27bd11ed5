' Checks a grid bound to an UltraDataSource of four car brands, each with two child bands, ModelA
' and ModelB. The first test compares the child rows with the list from CarsSales.GenerateCars,
' and the second reads the layout's expansion-indicator setting. The third clicks expansion
' indicators through Press, which invokes the protected OnMouseDown by reflection at grid
' coordinates.
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_FillsBothChildBandsWithThreeCarsPerBrand_InOrder()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "UltraGrid1")
            Dim source = DirectCast(grid.DataSource, UltraDataSource)
            Assert.Equal(4, source.Rows.Count)
            Assert.Equal("Audi", source.Rows(0)("Brand"))
            Dim cars = Infragistics.Extension.Models.CarsSales.GenerateCars().ToList()
            ' The generated list holds six cars per brand. A brand's first three fill ModelA and
            ' the next three fill ModelB. For brand b = 1, ModelA holds cars 6–8 and ModelB holds
            ' cars 9–11.
            For b As Integer = 0 To 3
                Dim modelA = source.Rows(b).GetChildRows("ModelA")
                Dim modelB = source.Rows(b).GetChildRows("ModelB")
                Assert.Equal(3, modelA.Count)
                Assert.Equal(3, modelB.Count)
                For i As Integer = 0 To 2
                    Assert.Equal(cars(b * 6 + i).Model, modelA(i)("Model"))
                    Assert.Equal(cars(b * 6 + 3 + i).Year, modelB(i)("Year"))
                Next
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InitializeLayout_SetsBandExpansionIndicators()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim grid = Find(Of UltraGrid)(form, "UltraGrid1")
            ' The setting is compared by its raw enum value, 1.
            Assert.Equal(1, CInt(grid.DisplayLayout.BandExpansionIndicators))
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Sub Press(grid As UltraGrid, x As Integer, y As Integer)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub ChildBandIndicator_ShowsThatBandsRowsUnderTheExpandedBrand()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "UltraGrid1")
            Dim audi = grid.Rows(0)
            Dim row = audi.GetUIElement().Rect
            ' x = row.X - 8 lands just left of Audi's row, where its expansion indicator is drawn;
            ' y is the row's middle.
            Press(grid, row.X - 8, row.Y + row.Height \ 2)
            Assert.True(audi.Expanded)
            ' After Audi is expanded, ModelA's rows are not drawn yet, because the band itself
            ' still has to be expanded.
            Assert.Null(audi.ChildBands("ModelA").Rows(0).GetUIElement())
            ' The ModelA line comes right under Audi; its indicator is left of the child band's rows.
            Press(grid, row.X + 8, row.Bottom + row.Height \ 2)
            ' Only the pressed band shows rows; ModelB stays collapsed.
            Assert.NotNull(audi.ChildBands("ModelA").Rows(0).GetUIElement())
            Assert.Null(audi.ChildBands("ModelB").Rows(0).GetUIElement())
        Finally
            form.Close()
        End Try
    End Sub

End Class
