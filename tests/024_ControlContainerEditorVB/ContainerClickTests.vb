Imports System.Reflection
Imports ControlContainerEditor_VB
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class ContainerClickTests

    ' Same Editing and Rendering: a click on the City field of an address cell puts the caret in City, so the text typed goes to the city.
    <Fact>
    Public Sub ClickOnTheCityField_EditsTheCity()
        Dim form As New SameRenderAndEditForm()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            Dim cell = DirectCast(GetType(UltraGrid).GetMethod("GetCellRect", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {grid.Rows(1).Cells("Address")}), Rectangle)
            Dim address = DirectCast(form.Controls.Find("AddressControl1", True).Single(), AddressControl)
            Dim city = address.Controls.Find("txtCity", True).Single()
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, cell.X + city.Left + 5, cell.Y + city.Top + 5, 0)})
            Assert.Equal(cell.Location, address.Location)
            Assert.Same(city, address.ActiveControl)
        Finally
            form.Close()
        End Try
    End Sub

End Class
