Imports System.Collections.Generic
Imports System.Drawing
Imports System.Globalization
Imports System.Linq
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The filtering samples (Filter Row, External Filtering, Excel Filtering, Empty Message, Custom Filter Menus), each opened from the explorer's tree.
Public Class FilteringTests

    Private Shared Function Open(Of T As Form)(ByVal explorer As frmMain, ByVal key As String) As T
        Dim boxes As New List(Of String)
        Dim form As T = OpenSample(Of T)(explorer, key, boxes)
        Assert.Empty(boxes)
        Assert.NotNull(form)
        Return form
    End Function

    ''' <summary>A press on the column header's filter button, as the mouse gives it; returns the menu it shows.</summary>
    Private Shared Function PressFilterButton(ByVal grid As UltraGrid, ByVal key As String, ByVal menuField As String) As ContextMenuStrip
        grid.Refresh()
        Dim r As Rectangle = grid.DisplayLayout.Bands(0).Columns(key).Header.GetUIElement().Rect
        Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.Right - 8, r.Y + r.Height \ 2, 0))
        Return Field(Of ContextMenuStrip)(grid, menuField)
    End Function

    ''' <summary>The texts of the column's cells in the rows the grid shows, in their order.</summary>
    Private Shared Function Shown(ByVal grid As UltraGrid, ByVal key As String) As String()
        Return grid.Rows.Cast(Of UltraGridRow)().Where(Function(r) Not r.HiddenResolved).Select(Function(r) r.Cells(key).Text).ToArray()
    End Function

    ' Filter Row: text typed in the column box that names no column leaves the column settings off, and the column picked before keeps its settings.
    <Fact>
    Public Sub FilterRow_ColumnTextThatNamesNoColumn_TurnsTheColumnSettingsOff()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilterRow = Open(Of frmFilterRow)(explorer, "FilterRow")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "UltraGrid1")
            Dim city As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns("City")
            Dim columnBox As UltraComboEditor = Field(Of UltraComboEditor)(form, "ultraComboEditorColumn")
            columnBox.Value = city
            Field(Of UltraComboEditor)(form, "ultraComboEditorColumnFilterOperatorLocation").Value = FilterOperatorLocation.WithOperand
            Assert.Equal(FilterOperatorLocation.WithOperand, city.FilterOperatorLocation)
            Dim dropDownItems As FilterOperatorDropDownItems = city.FilterOperatorDropDownItems
            columnBox.Text = "Nothing"
            For Each name As String In New String() {"ultraComboEditorColumnFilterEvaluationTrigger", "ultraComboEditorColumnFilterOperandStyle", "ultraComboEditorColumnFilterOperatorDefaultValue", "ultraComboEditorColumnFilterOperatorDropDownItems", "ultraComboEditorColumnFilterOperatorLocation"}
                Assert.False(Field(Of UltraComboEditor)(form, name).Enabled, name)
            Next
            Assert.Equal(FilterOperatorLocation.WithOperand, city.FilterOperatorLocation)
            Assert.Equal(dropDownItems, city.FilterOperatorDropDownItems)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' External Filtering: a second letter picked from the Text column's filter drop-down replaces the first (the rows start with it).
    <Fact>
    Public Sub ExternalFiltering_ASecondLetterReplacesTheFirst()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmExternalFiltering = Open(Of frmExternalFiltering)(explorer, "ExternalFiltering")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "UltraGrid1")
            Dim source As Infragistics.Win.UltraWinDataSource.UltraDataSource = Field(Of Infragistics.Win.UltraWinDataSource.UltraDataSource)(form, "UltraDataSource1")
            For Each letter As String In New String() {"B", "G"}
                Dim list As ListBox = CType(PressFilterButton(grid, "Text", "filterDropDown").Items.OfType(Of ToolStripControlHost)().Single().Control, ListBox)
                list.SelectedIndex = list.Items.Cast(Of Object)().ToList().FindIndex(Function(i) list.GetItemText(i) = letter)
                Invoke(list, "OnClick", EventArgs.Empty)
                Assert.InRange(source.Rows.Count, 1, 50000)
                For i As Integer = 0 To Math.Min(source.Rows.Count, 50) - 1
                    Assert.StartsWith(letter, source.Rows(i)("Text").ToString())
                Next
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Excel Filtering: on a machine whose culture puts the day first, the form loads its 54 sales with their month/day/year dates.
    <Fact>
    Public Sub ExcelFiltering_LoadsItsDatesUnderADayFirstCulture()
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmExcelFiltering = Open(Of frmExcelFiltering)(explorer, "ExcelFiltering")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "gridData")
            Assert.Equal(54, grid.Rows.Count)
            Assert.Equal(New DateTime(2011, 1, 3), CDate(grid.Rows(1).Cells("Date").Value))
            Assert.Equal(New DateTime(2011, 4, 29), CDate(grid.Rows(53).Cells("Date").Value))
        Finally
            explorer.Dispose()
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ' Empty Message: after the no-visible-rows case, the "all records" choice shows every customer again.
    <Fact>
    Public Sub EmptyMessage_AllRecordsAfterTheNoVisibleRowsCase_ShowsEveryRow()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmEmptyMessage = Open(Of frmEmptyMessage)(explorer, "EmptyMessage")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim cases As UltraComboEditor = Field(Of UltraComboEditor)(form, "cmbEmptyMssgVisible")
            cases.SelectedIndex = 2
            Assert.Equal(20, grid.Rows.Count)
            Assert.Empty(Shown(grid, grid.DisplayLayout.Bands(0).Columns(0).Key))
            cases.SelectedIndex = 0
            Field(Of RadioButton)(form, "rdBtnDisplayAllRecords").Checked = True
            Assert.Equal(20, Shown(grid, grid.DisplayLayout.Bands(0).Columns(0).Key).Length)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Custom Filter Menus: the unit price menu's most expensive item leaves the products of 75 and up, dearest first.
    <Fact>
    Public Sub CustomFilterMenus_MostExpensiveSortsThePricesDearestFirst()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmExcelStyleFiltering = Open(Of frmExcelStyleFiltering)(explorer, "ExcelStyleFiltering")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid")
            Dim menu As ContextMenuStrip = PressFilterButton(grid, "UnitPrice", "filterProviderMenu")
            menu.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = Global.My.Resources.Resources.frmExcelStyleFiltering_MostExpensive).PerformClick()
            menu.Close()
            Dim prices As Decimal() = grid.Rows.Cast(Of UltraGridRow)().Where(Function(r) Not r.HiddenResolved).Select(Function(r) CDec(r.Cells("UnitPrice").Value)).ToArray()
            Assert.True(prices.Length > 1)
            Assert.True(prices.All(Function(p) p >= 75D))
            Assert.Equal(prices.OrderByDescending(Function(p) p).ToArray(), prices)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
