' Each of the three tests opens the row-edit template sample, sets the Display Mode combo, and
' shows the template for one row. The Modal test starts a 100 ms timer before ShowEditTemplate,
' since that call blocks until the dialog closes. Its tick records whether the dialog is modal
' with the grid disabled, then presses Cancel. The Popup test sends a mouse press through
' Application.FilterMessage, which passes it to any registered message filters. The AnchoredToRow
' test compares the template window's location, in grid coordinates, with the row's bounds.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' frmRowEditTemplate: the Display Mode combo says how the employee template shows.
Public Class RowEditTemplateStylesTests

    ' Modal: the template is a dialog that holds the grid until its Cancel closes it.
    <Fact>
    Public Sub ModalHoldsTheGrid()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenSample(Of frmRowEditTemplate)(explorer, "RowEditTemplate", New List(Of String))
            Field(Of UltraComboEditor)(form, "cboDisplayMode").Value = RowEditTemplateDisplayMode.Modal
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim heldGrid As Boolean = False
            Dim whileShown As New Timer() With {.Interval = 100}
            AddHandler whileShown.Tick, Sub(s, e)
                                            whileShown.Stop()
                                            ' This is read inside the tick while the dialog is up.
                                            ' Once ShowEditTemplate has returned, the grid is
                                            ' enabled again, so checking afterwards would prove
                                            ' nothing.
                                            heldGrid = Field(Of Control)(form, "retEmployees").FindForm().Modal AndAlso Not g.Enabled
                                            Field(Of Button)(form, "btnCancel1").PerformClick()
                                        End Sub
            whileShown.Start()
            Assert.True(g.Rows(2).ShowEditTemplate())
            whileShown.Dispose()
            Assert.True(heldGrid)
            Assert.False(Field(Of Control)(form, "retEmployees").Visible)
            Assert.True(g.Enabled)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Popup: a press on the grid closes the template as Cancel does (its edit is dropped).
    <Fact>
    Public Sub PopupClosesOnAPressOutside()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenSample(Of frmRowEditTemplate)(explorer, "RowEditTemplate", New List(Of String))
            Field(Of UltraComboEditor)(form, "cboDisplayMode").Value = RowEditTemplateDisplayMode.Popup
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim row As UltraGridRow = g.Rows(1)
            Assert.True(row.ShowEditTemplate())
            Dim template As Control = Field(Of Control)(form, "retEmployees")
            Field(Of Control)(form, "ugcpLastName1").Controls(0).Text = "Popped"
            ' The message is built for the grid's own handle. Its last argument packs y in the
            ' high word and x in the low word, so the press lands at (20, 20) on the grid.
            Dim press As Message = Message.Create(g.Handle, &H201, New IntPtr(1), New IntPtr(20 << 16 Or 20))
            Application.FilterMessage(press)
            Assert.False(template.Visible)
            ' The cell still reads Fuller, so the "Popped" typed into the template was dropped,
            ' not committed.
            Assert.Equal("Fuller", row.Cells("LastName").Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' AnchoredToRow: the template's window opens just under its row.
    <Fact>
    Public Sub AnchoredToRowOpensAtTheRow()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenSample(Of frmRowEditTemplate)(explorer, "RowEditTemplate", New List(Of String))
            Field(Of UltraComboEditor)(form, "cboDisplayMode").Value = RowEditTemplateDisplayMode.AnchoredToRow
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Assert.True(g.Rows(7).ShowEditTemplate())
            Dim bounds As Rectangle = RowBounds(g, g.Rows(7))
            ' The window's Location is in screen coordinates. PointToClient moves it into the
            ' grid's client space so it can be compared with the row's bounds.
            Dim at As Point = g.PointToClient(Field(Of Control)(form, "retEmployees").FindForm().Location)
            Assert.Equal(bounds.Bottom, at.Y)
            Assert.InRange(at.X, bounds.Left, bounds.Right)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
