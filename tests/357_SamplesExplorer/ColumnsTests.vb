Imports System.Linq
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Infragistics.Win.SupportDialogs.FilterUIProvider
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The column samples' faults that a run shows.
Public Class ColumnsTests

    ' frmColumnStyles: "Fit columns to grid" ticked again after a column was resized, then unticked, gives back the resized width, not the one of the first tick.
    <Fact>
    Public Sub FitColumnsToGrid_UntickedAfterAResize_KeepsTheResizedWidth()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles", New List(Of String))
            Dim column As UltraGridColumn = Field(Of UltraGrid)(form, "UltraGrid1").DisplayLayout.Bands(0).Columns(0)
            Dim fit As CheckBox = Field(Of CheckBox)(form, "chkAutoFillToColumn")
            column.Width = 123
            fit.Checked = True
            fit.Checked = False
            Assert.Equal(123, column.Width)
            column.Width = 150
            fit.Checked = True
            fit.Checked = False
            Assert.Equal(150, column.Width)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmExcelStyleFiltering: a product whose stock is three times its reorder level is shown by the Surplus filter of the stock menu.
    <Fact>
    Public Sub StockMenu_StockThreeTimesTheReorderLevel_IsASurplus()
        Dim f As New frmExcelStyleFiltering()
        Try
            f.Show()
            Dim g As UltraGrid = Field(Of UltraGrid)(f, "ultraGrid")
            ' Pavlova: 29 in stock, reorder level 10; one more makes three times the level.
            Dim pavlova As UltraGridRow = g.Rows.Cast(Of UltraGridRow)().Single(Function(r) CStr(r.Cells("ProductName").Value) = "Pavlova")
            CType(pavlova.ListObject, DataRowView)("UnitsInStock") = CShort(30)
            Dim provider As UltraGridFilterUIProvider = CType(g.DisplayLayout.Override.FilterUIProvider, UltraGridFilterUIProvider)
            Dim menu As New List(Of FilterTool)()
            Invoke(f, "filterUIProvider_AfterMenuPopulate", provider, New AfterMenuPopulateEventArgs() With {.ColumnFilter = g.DisplayLayout.Bands(0).ColumnFilters("UnitsInStock"), .MenuItems = menu})
            Invoke(f, "filterUIProvider_ButtonToolClick", provider, New ButtonToolClickEventArgs() With {.Tool = menu.Single(Function(t) t.Id = "Surplus")})
            Assert.False(pavlova.HiddenResolved)
            ' Chai (3.9 times) stays and Tunnbrod (2.44 times) goes, as before.
            Assert.False(g.Rows.Cast(Of UltraGridRow)().Single(Function(r) CStr(r.Cells("ProductName").Value) = "Chai").HiddenResolved)
            Assert.True(g.Rows.Cast(Of UltraGridRow)().Single(Function(r) CStr(r.Cells("ProductName").Value) = "Tunnbrod").HiddenResolved)
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
