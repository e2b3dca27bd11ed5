Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' Column Pinning Right puts a column on the right only while its header is fixed; its pin button moves it there and back.
Public Class ColumnPinningRightTests

    <Fact>
    Public Sub ColumnPinningRight_YesMovesAColumnOnlyWhilePinned()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnPinningRight = OpenSample(Of frmColumnPinningRight)(explorer, "ColumnPinningRight", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim columns As ColumnsCollection = grid.DisplayLayout.Bands(0).Columns
            Dim headerRect = Function(key As String) As Rectangle
                                 grid.Refresh()
                                 Return columns(key).Header.GetUIElement().Rect
                             End Function
            ' A press on the pin button at the right end of Departure_City's header.
            Dim pressPin = Sub()
                               Dim r As Rectangle = headerRect("Departure_City")
                               GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.Right - 5, r.Y + r.Height \ 2, 0)})
                               GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.Right - 5, r.Y + r.Height \ 2, 0)})
                           End Sub
            Field(Of UltraOptionSet)(form, "optDepartureCity").Value = True
            ' Its header is not fixed: the column stays between Shuttle_ID and Arrival_City.
            Assert.False(columns("Departure_City").Header.Fixed)
            Assert.Equal(headerRect("Shuttle_ID").Right, headerRect("Departure_City").X)
            Assert.Equal(headerRect("Departure_City").Right, headerRect("Arrival_City").X)
            ' Pinned, it moves to the right edge, left of Comments; unpinned, it goes back.
            pressPin()
            Assert.True(columns("Departure_City").Header.Fixed)
            Assert.Equal(headerRect("Comments").X, headerRect("Departure_City").Right)
            pressPin()
            Assert.False(columns("Departure_City").Header.Fixed)
            Assert.Equal(headerRect("Shuttle_ID").Right, headerRect("Departure_City").X)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
