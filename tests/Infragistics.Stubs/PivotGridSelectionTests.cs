/*
 * Exercises the pivot grid's sorted-column collection, its row, column and cell selection, and the
 * OLAP data source type converter. The Grid helper loads fresh PivotGridData for each fact, and
 * columns and rows are fetched through the two-argument indexers with true. Sorting facts follow
 * order and priority, cancelling through ColumnSorting, and restoring sorts by key after a reload.
 * Selection facts follow events, the clear-existing flag, cancelling, item order, allow settings,
 * strategies, ranges, cell keys, drag scrolling and serialization. The last fact checks how the
 * converter names data sources and builds them from settings objects.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Olap;
using Infragistics.Olap.Adomd;
using Infragistics.Olap.FlatData;
using Infragistics.Olap.Xmla;
using Infragistics.Win;
using Infragistics.Win.UIActionNotification;
using Infragistics.Win.UltraWinPivotGrid;
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Win.UltraWinPivotGrid.Internal;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 312_InfragisticsWinUltraWinPivotGrid: sorted columns, the selection (rows, columns, cells) and
	// the data source type converter.
	public class PivotGridSelectionTests
	{
		// A grid whose loaded data has the given column keys and three rows.
		private static UltraPivotGrid Grid(params string[] columns)
		{
			UltraPivotGrid grid = new UltraPivotGrid();
			grid.Data = new PivotGridData();
			// With no keys given the columns are A, B and C; the rows are keyed r0, r1 and r2.
			foreach (string key in columns.Length > 0 ? columns : new[] { "A", "B", "C" })
				grid.Data.Columns.Add(key);
			for (int i = 0; i < 3; i++)
				grid.Data.Rows.Add("r" + i);
			return grid;
		}

		private static string KeysOf(IEnumerable<PivotGridColumn> columns)
		{
			// Joins keys with commas so a whole order is checked in one string, e.g. "A,C,B".
			return string.Join(",", columns.Select(c => c.Key));
		}

		[Fact]
		public void SortedColumns_Add_SortsByTheColumn_AndRaisesColumnSorted()
		{
			UltraPivotGrid grid = Grid();
			int sorted = 0;
			grid.ColumnSorted += (s, e) => sorted++;

			// Add without the keep flag sorts by B alone and raises ColumnSorted once.
			grid.SortedColumns.Add(grid.Columns[1, true], ListSortDirection.Ascending);

			Assert.Equal("B", KeysOf(grid.SortedColumns));
			Assert.True(grid.SortedColumns.Contains(grid.Columns[1, true]));
			// IndexOf returns -1 for a column that is not sorted.
			Assert.Equal(-1, grid.SortedColumns.IndexOf(grid.Columns[0, true]));
			Assert.Equal(1, sorted);
		}

		[Fact]
		public void SortedColumns_KeepingExisting_AddsLowerPriorities_AndReAddingMovesToTheEnd()
		{
			UltraPivotGrid grid = Grid();
			SortedColumnsCollection sorted = grid.SortedColumns;
			sorted.Add(grid.Columns[0, true], ListSortDirection.Ascending);
			// Passing false keeps the earlier sorts and appends the new column after them, giving
			// A, C, B.
			sorted.Add(grid.Columns[2, true], ListSortDirection.Descending, false);
			sorted.Add(grid.Columns[1, true], ListSortDirection.Descending, false);
			Assert.Equal("A,C,B", KeysOf(sorted));

			// Re-adding A with false takes it from the front and puts it last with its new
			// direction: C,B,A, with A at index 2.
			sorted.Add(grid.Columns[0, true], ListSortDirection.Descending, false);
			Assert.Equal("C,B,A", KeysOf(sorted));
			Assert.Equal(2, sorted.IndexOf(grid.Columns[0, true]));

			// The two-argument Add drops all other sorts, leaving only B.
			sorted.Add(grid.Columns[1, true], ListSortDirection.Ascending);
			Assert.Equal("B", KeysOf(sorted));
		}

		[Fact]
		public void SortedColumns_Remove_RenumbersTheRest_AndClearEmpties()
		{
			UltraPivotGrid grid = Grid();
			SortedColumnsCollection sorted = grid.SortedColumns;
			sorted.Add(grid.Columns[0, true], ListSortDirection.Ascending);
			sorted.Add(grid.Columns[1, true], ListSortDirection.Ascending, false);
			sorted.Add(grid.Columns[2, true], ListSortDirection.Ascending, false);

			// Removing the first sort renumbers the rest: B moves to index 0 and C to 1.
			sorted.Remove(grid.Columns[0, true]);
			Assert.Equal("B,C", KeysOf(sorted));
			Assert.Equal(0, sorted.IndexOf(grid.Columns[1, true]));
			Assert.Equal(1, sorted.IndexOf(grid.Columns[2, true]));

			sorted.Clear();
			Assert.Equal(0, sorted.Count);
		}

		[Fact]
		public void SortedColumns_CancelledSorting_ChangesNothing_ElseTheSelectionIsCleared()
		{
			UltraPivotGrid grid = Grid();
			grid.Selection.Rows.Add(grid.Rows[0, true]);
			int sorted = 0;
			grid.ColumnSorted += (s, e) => sorted++;
			// The handler cancels whenever the proposed list holds more than one column, so the
			// first add passes and the second is refused.
			grid.ColumnSorting += (s, e) => e.Cancel = e.SortedColumns.Count > 1;

			grid.SortedColumns.Add(grid.Columns[0, true], ListSortDirection.Ascending);
			grid.SortedColumns.Add(grid.Columns[1, true], ListSortDirection.Ascending, false);

			// Only A remains and ColumnSorted fired once; the accepted sort also cleared the
			// selected row, while the refused one changed nothing.
			Assert.Equal("A", KeysOf(grid.SortedColumns));
			Assert.Equal(1, sorted);
			Assert.Equal(0, grid.Selection.Rows.Count);
		}

		[Fact]
		public void SortedColumns_NullColumn_Throws_AndNextDirectionStartsDescending()
		{
			SortedColumnsCollection sorted = Grid().SortedColumns;

			Assert.Throws<ArgumentNullException>(() => sorted.Add(null, ListSortDirection.Ascending));
			Assert.Throws<ArgumentNullException>(() => sorted.Remove(null));
			Assert.Throws<ArgumentNullException>(() => sorted.Contains(null));
			// NextSortDirection starts at Descending when no direction is given and otherwise
			// flips the one given.
			Assert.Equal(ListSortDirection.Descending, SortedColumnsCollection.NextSortDirection(null));
			Assert.Equal(ListSortDirection.Descending, SortedColumnsCollection.NextSortDirection(ListSortDirection.Ascending));
			Assert.Equal(ListSortDirection.Ascending, SortedColumnsCollection.NextSortDirection(ListSortDirection.Descending));
		}

		[Fact]
		public void SortedColumns_AfterADataReload_FollowTheirKeysToTheNewIndexes()
		{
			UltraPivotGrid grid = Grid("A", "B", "C");
			grid.OlapData = new OlapData();
			grid.OlapData.AxisNames[AxisType.Columns] = "Columns";
			grid.SortedColumns.Add(grid.Columns[1, true], ListSortDirection.Descending);
			grid.SortedColumns.Add(grid.Columns[0, true], ListSortDirection.Ascending, false);
			// B is sorted descending and A ascending before OnDataSourceChanging, so those sorts
			// exist when the data change is announced and can be found again by key later.
			grid.SortedColumns.OnDataSourceChanging(default(DataSourceChangeType));

			// The reload drops A and reorders the rest.
			grid.Data = new PivotGridData();
			foreach (string key in new[] { "C", "X", "B" })
				grid.Data.Columns.Add(key);
			grid.DataView = new OlapDataView { DataSource = new FlatDataSource(new FlatDataSourceInitialSettings()) };
			// The new view maps each column key to its new index: C to 0, X to 1 and B to 2.
			foreach (PivotGridColumn column in new[] { grid.Columns[0, true], grid.Columns[1, true], grid.Columns[2, true] })
				grid.DataView.GetKeysAndIndices(AxisType.Columns).Add(column.Key, column.Index);

			// The same data version: nothing is restored yet.
			grid.SortedColumns.InitializeFromCache();
			// Both old sorts still count while the data version is unchanged.
			Assert.Equal(2, grid.SortedColumns.Count);

			// Bumping DataVersion lets the restore run: A no longer exists and is dropped, while B
			// now points at index 2.
			grid.DataVersion++;
			grid.SortedColumns.InitializeFromCache();
			Assert.Equal("B", KeysOf(grid.SortedColumns));
			Assert.Equal(2, grid.SortedColumns.Single().Index);
		}

		[Fact]
		public void SelectedColumns_AddRemove_RaiseChangingAndChanged()
		{
			UltraPivotGrid grid = Grid();
			List<SelectionChangeType> changes = new List<SelectionChangeType>();
			// Both handlers log into one list, so each change appears twice, once from Changing
			// and once from Changed.
			grid.SelectionChanging += (s, e) => changes.Add(e.ChangeType);
			grid.SelectionChanged += (s, e) => changes.Add(e.ChangeType);

			grid.Selection.Columns.Add(grid.Columns[2, true]);
			grid.Selection.Columns.Add(grid.Columns[0, true]);
			// Selected columns come back in index order, A before C, not in the order they were
			// added.
			Assert.Equal("A,C", KeysOf(grid.Selection.Columns));

			grid.Selection.Columns.Remove(grid.Columns[2, true]);
			// Removing B, which is not selected, raises nothing; the six entries are four selects
			// (two adds, two events each) and two deselects for C.
			grid.Selection.Columns.Remove(grid.Columns[1, true]);
			Assert.Equal("A", KeysOf(grid.Selection.Columns));
			Assert.Equal(new[] { SelectionChangeType.ColumnSelected, SelectionChangeType.ColumnSelected,
				SelectionChangeType.ColumnSelected, SelectionChangeType.ColumnSelected,
				SelectionChangeType.ColumnDeselected, SelectionChangeType.ColumnDeselected }, changes.ToArray());
		}

		[Fact]
		public void SelectedColumns_ClearExisting_Replaces_AndAddRangeAddsEachOnce()
		{
			UltraPivotGrid grid = Grid();
			SelectedColumnsCollection columns = grid.Selection.Columns;
			columns.Add(grid.Columns[0, true]);
			// The true flag clears the earlier selection first, so only B remains.
			columns.Add(grid.Columns[1, true], true);
			Assert.Equal("B", KeysOf(columns));

			// AddRange skips the null, the repeated C and the already selected B, leaving two
			// columns, B and C.
			columns.AddRange(new[] { grid.Columns[2, true], null, grid.Columns[2, true], grid.Columns[1, true] }, false);
			Assert.Equal(2, columns.Count);
			Assert.Equal("B,C", KeysOf(columns));
			// The cast picks the IEnumerable overload; a null source throws ArgumentNullException.
			Assert.Throws<ArgumentNullException>(() => columns.AddRange((IEnumerable<PivotGridColumn>)null, false));
		}

		[Fact]
		public void SelectionChanging_Cancelled_KeepsTheSelection()
		{
			UltraPivotGrid grid = Grid();
			grid.Selection.Rows.Add(grid.Rows[1, true]);
			bool changed = false;
			// Every change is cancelled, so neither the add with clear-existing nor Clear alters
			// the selection, and SelectionChanged never fires.
			grid.SelectionChanging += (s, e) => e.Cancel = true;
			grid.SelectionChanged += (s, e) => changed = true;

			grid.Selection.Rows.Add(grid.Rows[2, true], true);
			grid.Selection.Clear();

			Assert.Equal(new[] { 1 }, grid.Selection.Rows.Select(r => r.Index));
			Assert.False(changed);
		}

		[Fact]
		public void SelectedCells_ComeInRowThenColumnOrder_AndClearExistingEmptiesOtherAreas()
		{
			UltraPivotGrid grid = Grid();
			grid.Selection.Rows.Add(grid.Rows[0, true]);
			PivotGridCell far = grid.Rows[2, true].Cells[0, true];
			PivotGridCell near = grid.Rows[1, true].Cells[2, true];

			// Duplicates collapse, and cells come back ordered by row then column: near, on row 1,
			// precedes far, on row 2, though added later. Adding without clearing leaves the
			// selected row.
			grid.Selection.Cells.AddRange(new[] { far, near, far }, false);
			Assert.Equal(new[] { near, far }, grid.Selection.Cells.ToArray());
			Assert.Equal(1, grid.Selection.Rows.Count);

			// With clear-existing true, a cell add empties the rows area too, not only the other
			// cells.
			grid.Selection.Cells.Add(grid.Rows[0, true].Cells[1, true], true);
			Assert.Equal(1, grid.Selection.Cells.Count);
			Assert.Equal(0, grid.Selection.Rows.Count);

			grid.Selection.Cells.Remove(grid.Rows[0, true].Cells[1, true]);
			Assert.Equal(0, grid.Selection.Cells.Count);
		}

		[Fact]
		public void SelectedRows_SkipIndexesTheReloadedDataLacks()
		{
			UltraPivotGrid grid = Grid();
			grid.Selection.Rows.AddRange(new[] { grid.Rows[0, true], grid.Rows[2, true] }, false);

			grid.Data = new PivotGridData();
			grid.Data.Columns.Add("A");
			grid.Data.Rows.Add("only");

			// Count still reports both stored indexes, but enumerating skips index 2, which the
			// one-row data lacks, and yields row 0 under its new key.
			Assert.Equal(2, grid.Selection.Rows.Count);
			Assert.Equal(new[] { "only" }, grid.Selection.Rows.Select(r => r.Key));
		}

		[Fact]
		public void Clear_EmptiesEveryArea_AndIsOneClearChange()
		{
			UltraPivotGrid grid = Grid();
			grid.Selection.Rows.Add(grid.Rows[0, true]);
			grid.Selection.Columns.Add(grid.Columns[0, true]);
			grid.Selection.Cells.Add(grid.Rows[1, true].Cells[1, true]);
			List<SelectionChangeType> changes = new List<SelectionChangeType>();
			grid.SelectionChanged += (s, e) => changes.Add(e.ChangeType);

			// Clear empties rows, columns and cells together.
			grid.Selection.Clear();

			Assert.Equal(0, grid.Selection.Rows.Count + grid.Selection.Columns.Count + grid.Selection.Cells.Count);
			// Clear raises a single SelectionChanged of type Clear rather than one per item.
			Assert.Equal(new[] { SelectionChangeType.Clear }, changes.ToArray());
		}

		[Fact]
		public void CanSelect_FollowsTheAllowSettings()
		{
			Selection selection = Grid().Selection;
			bool isSelected, clear;

			// With default settings, a plain click may select a cell and asks to clear the rest,
			// while Control keeps the rest.
			Assert.True(selection.CanSelectCell(0, 0, System.Windows.Forms.Keys.None, out isSelected, out clear));
			Assert.True(clear);
			Assert.True(selection.CanSelectCell(0, 0, System.Windows.Forms.Keys.Control, out isSelected, out clear));
			Assert.False(clear);

			// Single cell selection forces clear even when Control is held.
			selection.AllowCellSelection = AllowSelection.Single;
			selection.CanSelectCell(0, 0, System.Windows.Forms.Keys.Control, out isSelected, out clear);
			Assert.True(clear);

			selection.AllowColumnSelection = AllowSelection.None;
			// AllowSelection.None refuses column selection outright.
			Assert.False(selection.CanSelectColumn(0, System.Windows.Forms.Keys.None));
		}

		[Fact]
		public void CanSelect_WithoutDisparateSelection_RefusesCtrlAndClearsOnAPlainClick()
		{
			UltraPivotGrid grid = Grid();
			Selection selection = grid.Selection;
			// Disparate selection is allowed only for rows and columns. So with a row selected,
			// Control on a cell is refused, while a plain click on it is allowed and clears.
			selection.AllowDisparateSelection = AllowDisparateSelection.Rows | AllowDisparateSelection.Columns;
			selection.Rows.Add(grid.Rows[0, true]);
			bool isSelected, clear;

			Assert.False(selection.CanSelectCell(1, 1, System.Windows.Forms.Keys.Control, out isSelected, out clear));
			Assert.True(selection.CanSelectCell(1, 1, System.Windows.Forms.Keys.None, out isSelected, out clear));
			Assert.True(clear);
			// Columns accept Control without clearing, and the already selected row 0 reports
			// isSelected true.
			Assert.True(selection.CanSelectColumn(1, System.Windows.Forms.Keys.Control, out isSelected, out clear));
			Assert.False(clear);
			Assert.True(selection.CanSelectRow(0, System.Windows.Forms.Keys.Control, out isSelected, out clear));
			Assert.True(isSelected);
		}

		[Fact]
		public void SelectionStrategy_ComesFromTheAreasAllowSetting()
		{
			UltraPivotGrid grid = Grid();
			Selection selection = grid.Selection;
			selection.AllowRowSelection = AllowSelection.Single;
			selection.AllowColumnSelection = AllowSelection.None;

			// Each area's Allow value decides the strategy type: Single for rows, None for
			// columns, and the default Extended for cells.
			Assert.IsType<SelectionStrategySingle>(selection.GetSelectionStrategy(new Selection.RowSelectableItem(0, grid)));
			Assert.IsType<SelectionStrategyNone>(selection.GetSelectionStrategy(new Selection.ColumnSelectableItem(0, grid)));
			Assert.IsType<SelectionStrategyExtended>(selection.GetSelectionStrategy(new Selection.CellSelectableItem(0, 0, grid)));
		}

		[Fact]
		public void SelectableItems_SelectRangesInEitherDirection()
		{
			UltraPivotGrid grid = Grid();
			Selection.RowSelectableItem last = new Selection.RowSelectableItem(2, grid);
			// A range from row 2 back to row 0 selects all three rows, so the range's direction
			// does not matter.
			last.SelectRange(new Selection.RowSelectableItem(0, grid), false, UIAction.None);
			Assert.Equal(3, grid.Selection.Rows.Count);

			Selection.CellSelectableItem corner = new Selection.CellSelectableItem(2, 1, grid);
			// The range spans rows 1 to 2 and columns 1 to 2, four cells, and true clears the rows
			// selected before.
			corner.SelectRange(new Selection.CellSelectableItem(1, 2, grid), true, UIAction.None);
			Assert.Equal(4, grid.Selection.Cells.Count);
			Assert.Equal(0, grid.Selection.Rows.Count);

			Infragistics.Shared.ISelectableItem item = corner;
			Assert.True(item.IsSelected && item.IsSelectable && item.IsDraggable);
			// A range from a cell to a row item changes no cells; the count stays at four.
			corner.SelectRange(new Selection.RowSelectableItem(0, grid), true, UIAction.None);
			Assert.Equal(4, grid.Selection.Cells.Count);
		}

		[Fact]
		public void CellKeys_RoundTrip_AndBadKeysFail()
		{
			int row, column;
			// A cell key is the row, a dot, then the column. Parsing accepts negative parts but
			// rejects three parts, letters and null, and the failed null parse leaves row at -1.
			Assert.Equal("3.12", Selection.BuildCellKey(3, 12));
			Assert.True(Selection.ParseCellKey("3.12", out row, out column));
			Assert.Equal(new[] { 3, 12 }, new[] { row, column });
			Assert.True(Selection.ParseCellKey("-1.2", out row, out column));
			Assert.False(Selection.ParseCellKey("1.2.3", out row, out column));
			Assert.False(Selection.ParseCellKey("a.2", out row, out column));
			Assert.False(Selection.ParseCellKey(null, out row, out column));
			Assert.Equal(-1, row);
		}

		[Fact]
		public void HasSelectedCell_LooksAtTheCellsRowOrColumn()
		{
			UltraPivotGrid grid = Grid();
			grid.Selection.Cells.Add(grid.Rows[1, true].Cells[2, true]);

			// A selected cell at row 1, column 2 counts for column 2 and row 1, but not for column
			// 1.
			Assert.True(grid.Selection.HasSelectedCell(AxisType.Column, 2));
			Assert.True(grid.Selection.HasSelectedCell(AxisType.Row, 1));
			Assert.False(grid.Selection.HasSelectedCell(AxisType.Column, 1));
		}

		[Fact]
		public void DragScroll_IntervalFallsWithDistance_AndColumnsNeverScrollVertically()
		{
			UltraPivotGrid grid = Grid();
			grid.Metrics.CellAreaViewSize = new Size(500, 500);
			Selection selection = grid.Selection;
			Rectangle area = new Rectangle(0, 0, 500, 500);
			int distance;
			ArrowDirection direction;

			// The interval shrinks as distance grows and ignores the sign. It is 500 at zero,
			// about 50 at 100, about 5 at -200, and 1 at 10000.
			Assert.Equal(500, selection.GetDragScrollTimerInterval(Orientation.Vertical, 0));
			Assert.InRange(selection.GetDragScrollTimerInterval(Orientation.Horizontal, 100), 49, 50);
			Assert.InRange(selection.GetDragScrollTimerInterval(Orientation.Vertical, -200), 4, 5);
			Assert.Equal(1, selection.GetDragScrollTimerInterval(Orientation.Vertical, 10000));

			// A point 4 pixels inside the left edge of the 500 by 500 area needs a horizontal
			// scroll to the left, reported with a distance of 12.
			Assert.True(selection.NeedsDragScroll(Orientation.Horizontal, null, new Point(4, 50), area, out distance, out direction));
			Assert.Equal(12, distance);
			Assert.Equal(ArrowDirection.Left, direction);
			// A column item never scrolls vertically, even with the point 100 pixels below the
			// area.
			Assert.False(selection.NeedsDragScroll(Orientation.Vertical, new Selection.ColumnSelectableItem(0, grid), new Point(50, 600), area, out distance, out direction));
			// A point in the middle of the area needs no scroll.
			Assert.False(selection.NeedsDragScroll(Orientation.Vertical, null, new Point(50, 250), area, out distance, out direction));
		}

		[Fact]
		public void AllowSettings_SerializeOnlyWhenChanged_AndResetRestores()
		{
			Selection selection = Grid().Selection;
			// The selection serializes only once an Allow setting differs from its default, and
			// Reset brings back Extended.
			Assert.False(selection.ShouldSerialize());

			selection.AllowRowSelection = AllowSelection.None;
			Assert.True(selection.ShouldSerialize());

			selection.Reset();
			Assert.Equal(AllowSelection.Extended, selection.AllowRowSelection);
			Assert.False(selection.ShouldSerialize());
		}

		[Fact]
		public void TypeConverter_NamesDataSources_AndBuildsThemFromSettings()
		{
			OlapDataSourceTypeConverter converter = new OlapDataSourceTypeConverter();
			XmlaInitialSettings xmla = new XmlaInitialSettings();
			AdomdInitialSettings adomd = new AdomdInitialSettings();

			// As text, a data source converts to its type name. Converting a settings object to
			// OlapDataSource builds the matching source around that same settings object, and a
			// null destination type throws.
			Assert.True(converter.CanConvertTo(typeof(string)));
			Assert.Equal("XmlaDataSource", converter.ConvertTo(new XmlaDataSource(xmla), typeof(string)));
			Assert.Equal("FlatDataSource", converter.ConvertTo(new FlatDataSource(null), typeof(string)));
			Assert.Same(xmla, ((XmlaDataSource)converter.ConvertTo(null, CultureInfo.InvariantCulture, xmla, typeof(OlapDataSource))).InitialSettings);
			Assert.Same(adomd, ((AdomdDataSource)converter.ConvertTo(null, CultureInfo.InvariantCulture, adomd, typeof(OlapDataSource))).InitialSettings);
			Assert.IsType<FlatDataSource>(converter.ConvertTo(null, null, new FlatDataSourceInitialSettings(), typeof(OlapDataSource)));
			Assert.Throws<ArgumentNullException>(() => converter.ConvertTo(null, null, xmla, null));
		}
	}
}
