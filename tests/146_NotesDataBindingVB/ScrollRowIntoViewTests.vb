' Checks that picking an owner in the form's owner list scrolls the grid until that owner's row
' shows, with setup from FrmMainTests.Run.
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class ScrollRowIntoViewTests

    ' Picking Buchanan, whose row is below the grid's shown rows, scrolls the grid to his row (ActiveRowScrollRegion.ScrollRowIntoView).
    <Fact>
    Public Sub PickingAnOwner_ScrollsHisRowIntoView()
        FrmMainTests.Run(Sub(form)
                             Dim grid As UltraGrid = form.grdData
                             Dim cell As UltraGridCell = grid.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("LastName").Text = "Buchanan").Cells("LastName")
                             ' A cell with no UI element counts as out of view. So does one whose
                             ' element's bottom lies below the grid's client height.
                             Dim inView As Func(Of Boolean) = Function() cell.GetUIElement(Nothing, Nothing) IsNot Nothing AndAlso cell.GetUIElement(Nothing, Nothing).Rect.Bottom <= grid.ClientSize.Height
                             Assert.False(inView())
                             form.optOwners.Value = form.ultraCalendarInfo1.Owners("Buchanan")
                             Assert.True(inView())
                         End Sub)
    End Sub
End Class
