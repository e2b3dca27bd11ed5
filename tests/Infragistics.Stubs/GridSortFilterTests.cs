/*
 * Checks the grid's sort order, filter conditions, add-row defaults, rebinding and cell format on
 * a four-row table that Bind builds afresh for each test. Names joins the Name text of the rows
 * left showing, in grid.Rows order, so each expected string records both which rows pass and how
 * they are sorted.
 */
using System;
using System.Data;
using System.Linq;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// The grid's rules: the order of sorted rows, the rows filter conditions keep, a column's format.
	public class GridSortFilterTests
	{
		private static UltraGrid Bind()
		{
			DataTable table = new DataTable("Items");
			table.Columns.Add("Name", typeof(string));
			table.Columns.Add("Price", typeof(decimal));
			table.Columns.Add("Group", typeof(int));
			table.Rows.Add("pear", 3.5m, 2);
			table.Rows.Add("Apple", 12m, 1);
			// fig's DBNull Price sorts before every number and fails both Price conditions used
			// later.
			table.Rows.Add("fig", DBNull.Value, 2);
			table.Rows.Add("banana", 0.25m, 1);
			UltraGrid grid = new UltraGrid();
			grid.DataSource = table;
			return grid;
		}

		private static string Names(UltraGrid grid)
		{
			return string.Join(" ", grid.Rows.Where(r => !r.HiddenResolved).Select(r => r.Cells["Name"].Text));
		}

		[Fact]
		public void SortedColumns_OrderTheRowsByEachKeyInTurn_EmptyFirst_DescendingWhereSet()
		{
			UltraGrid grid = Bind();
			SortedColumnsCollection sorted = grid.DisplayLayout.Bands[0].SortedColumns;
			sorted.Add("Price", false);
			Assert.Equal("fig banana pear Apple", Names(grid));
			// banana, added fourth, now sits second and reports Index 1, so Index follows the
			// sorted position.
			Assert.Equal(1, grid.Rows[1].Index);
			sorted.Clear();
			sorted.Add("Group", true);
			sorted.Add("Name", false);
			// Group 2 comes first because the key is descending, and Name then breaks ties: fig
			// before pear, Apple before banana.
			Assert.Equal("fig pear Apple banana", Names(grid));
			sorted.Clear();
			Assert.Equal("pear Apple fig banana", Names(grid));
		}

		/// <summary>
		/// Equals and EndsWith ignore case (APPLE finds Apple, R finds pear) and Like reads ? as
		/// one character and * as any run. Match keeps case, so Apple, with its upper-case A, fails
		/// ^[a-f].
		/// </summary>
		[Theory]
		[InlineData(FilterComparisionOperator.Equals, "APPLE", "Apple")]
		[InlineData(FilterComparisionOperator.StartsWith, "b", "banana")]
		[InlineData(FilterComparisionOperator.Contains, "an", "banana")]
		[InlineData(FilterComparisionOperator.EndsWith, "R", "pear")]
		[InlineData(FilterComparisionOperator.Like, "?i*", "fig")]
		[InlineData(FilterComparisionOperator.Match, "^[a-f]", "fig banana")]
		[InlineData(FilterComparisionOperator.NotEquals, "fig", "pear Apple banana")]
		public void TextConditions_KeepTheRowsWhoseNameMeetsThem(FilterComparisionOperator op, string operand, string kept)
		{
			UltraGrid grid = Bind();
			grid.DisplayLayout.Bands[0].ColumnFilters["Name"].FilterConditions.Add(op, operand);
			Assert.Equal(kept, Names(grid));
		}

		[Fact]
		public void NumberConditionsCompareAsNumbers_AndColumnsCombineByTheLogicalOperator()
		{
			UltraGrid grid = Bind();
			ColumnFiltersCollection filters = grid.DisplayLayout.Bands[0].ColumnFilters;
			// The string operand 3 compares as a number, so 3.5 and 12 pass while fig's empty
			// Price fails.
			filters["Price"].FilterConditions.Add(FilterComparisionOperator.GreaterThan, "3");
			Assert.Equal("pear Apple", Names(grid));
			filters["Price"].LogicalOperator = FilterLogicalOperator.Or;
			filters["Price"].FilterConditions.Add(FilterComparisionOperator.LessThanOrEqualTo, 0.25m);
			Assert.Equal("pear Apple banana", Names(grid));
			// Columns join by And unless set, so fig has Group 2 but its Price fails, which leaves
			// only pear.
			filters["Group"].FilterConditions.Add(FilterComparisionOperator.Equals, 2);
			Assert.Equal("pear", Names(grid));
			// Or across columns keeps a row if any column passes, which brings fig back by its
			// Group.
			filters.LogicalOperator = FilterLogicalOperator.Or;
			Assert.Equal("pear Apple fig banana", Names(grid));
			filters.ClearAllFilters();
			Assert.Equal("pear Apple fig banana", Names(grid));
		}

		[Fact]
		public void ASortIndicatorSortsTheRows_NoneTakesTheColumnOut()
		{
			UltraGrid grid = Bind();
			UltraGridColumn name = grid.DisplayLayout.Bands[0].Columns["Name"];
			name.SortIndicator = SortIndicator.Descending;
			Assert.Equal("pear fig banana Apple", Names(grid));
			// None removes the key from SortedColumns instead of leaving it there unsorted.
			name.SortIndicator = SortIndicator.None;
			Assert.Equal(0, grid.DisplayLayout.Bands[0].SortedColumns.Count);
			Assert.Equal("pear Apple fig banana", Names(grid));
		}

		[Fact]
		public void AddRowCells_HoldTheColumnsDefault_ElseDBNull()
		{
			UltraGrid grid = Bind();
			grid.DisplayLayout.Override.AllowAddNew = AllowAddNew.TemplateOnBottom;
			grid.DisplayLayout.Bands[0].Columns["Group"].DefaultCellValue = 3;
			UltraGridRow addRow = grid.Rows.TemplateAddRow;
			Assert.Equal(DBNull.Value, addRow.Cells["Name"].Value);
			Assert.Equal(3, addRow.Cells["Group"].Value);
		}

		[Fact]
		public void BindingTheBoundListAgainKeepsTheLayout_AListOfAnotherNameStartsItAfresh()
		{
			UltraGrid grid = Bind();
			int layouts = 0;
			grid.InitializeLayout += (s, e) => layouts++;
			grid.DisplayLayout.Bands[0].Columns["Name"].Header.Caption = "Fruit";
			grid.DataSource = grid.DataSource;
			Assert.Equal(0, layouts);
			Assert.Equal("Fruit", grid.DisplayLayout.Bands[0].Columns["Name"].Header.Caption);
			// A copy under another TableName counts as a new list, so InitializeLayout runs once
			// and the caption goes back to the key.
			DataTable other = ((DataTable)grid.DataSource).Copy();
			other.TableName = "Other";
			grid.DataSource = other;
			Assert.Equal(1, layouts);
			Assert.Equal("Name", grid.DisplayLayout.Bands[0].Columns["Name"].Header.Caption);
		}

		[Fact]
		public void CellText_ShowsTheValueInTheColumnsFormat()
		{
			UltraGrid grid = Bind();
			grid.DisplayLayout.Bands[0].Columns["Price"].Format = "0.00";
			// Replace covers a culture that writes a decimal comma.
			Assert.Equal("3.50", grid.Rows[0].Cells["Price"].Text.Replace(',', '.'));
			Assert.Equal(string.Empty, grid.Rows[2].Cells["Price"].Text);
		}
	}
}
