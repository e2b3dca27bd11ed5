// Stand-in for the vendor control library (not its code): a row heading a group of rows with one value in the grouped column.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridGroupByRow : UltraGridRow
	{
		internal UltraGridGroupByRow(UltraGrid grid)
			: base(grid, null)
		{
		}

		public override bool IsGroupByRow
		{
			get { return true; }
		}

		/// <summary>The group-by column whose value the group's rows share.</summary>
		internal UltraGridColumn Column { get; private set; }

		/// <summary>The rows of the group (group-by rows again where more columns group them).</summary>
		internal RowsCollection Rows { get; private set; }

		/// <summary>How many group-by rows are above this one (0 for a group of the band's rows).</summary>
		internal int Level
		{
			get { return this.ParentCollection == null ? 0 : this.ParentCollection.GroupLevel; }
		}

		/// <summary>The group's key with its parent groups' (to keep a group's expansion when the rows are grouped again).</summary>
		private string path;

		/// <summary>The group's column caption and value, which its description shows before the count of its rows.</summary>
		private string heading;

		/// <summary>The description as the grouping wrote it (while the row keeps it, the count in it follows the filters).</summary>
		private string written;

		/// <summary>"Caption : value (n items)", n being the group's rows that the filters leave shown, counted anew as they change; else the text the code set.</summary>
		public override string Description
		{
			get
			{
				string description = base.Description;
				if (this.heading == null || this.Rows == null || description != this.written)
					return description;
				return CountedDescription(this.heading, this.Rows.DataRows().Count(r => !r.HiddenResolved));
			}
			set { base.Description = value; }
		}

		private static string CountedDescription(string heading, int count)
		{
			return string.Format(CultureInfo.CurrentCulture, "{0} ({1} {2})", heading, count, count == 1 ? "item" : "items");
		}

		/// <summary>Whether every row of the group is hidden (a filter left them all out).</summary>
		internal bool HasNoShownRows
		{
			get { return this.Rows.DataRows().All(r => r.HiddenResolved); }
		}

		/// <summary>The group's description with the text of the summaries shown in group-by rows (InGroupByRows), each computed over the group's rows.</summary>
		public string DescriptionWithSummaries
		{
			get
			{
				List<string> texts = new List<string>();
				foreach (SummaryValue value in this.Rows.SummaryValues)
					if ((this.Rows.SummaryValues.GetDisplayArea(value.SummarySettings) & SummaryDisplayAreas.InGroupByRows) != 0 && value.SummaryText.Length > 0)
						texts.Add(value.SummaryText);
				return texts.Count == 0 ? this.Description : this.Description + " " + string.Join(", ", texts);
			}
		}

		/// <summary>The columns grouping the band's rows: its group-by columns in sort order, where the grid shows an OutlookGroupBy view.</summary>
		internal static List<UltraGridColumn> GroupByColumns(RowsCollection rows)
		{
			UltraGrid grid = rows.Grid;
			if (grid == null || grid.DisplayLayout.ViewStyleBand != ViewStyleBand.OutlookGroupBy || rows.List == null)
				return new List<UltraGridColumn>();
			return rows.Band.SortedColumns.Where(c => c.IsGroupByColumn).ToList();
		}

		/// <summary>What the rows' grouping depends on (null where they are not grouped).</summary>
		internal static string GroupingKey(RowsCollection rows)
		{
			List<UltraGridColumn> columns = GroupByColumns(rows);
			if (columns.Count == 0)
				return null;
			return rows.Band.SortedColumns.Version + "/" + rows.Grid.ListVersion + "/" + rows.List.Count + "/"
				+ string.Join(",", columns.Select(c => c.Key + ":" + c.GroupByMode + ":" + c.SortIndicator));
		}

		/// <summary>
		/// Groups the items (in their sorted order) by the level's group-by column: one group-by row per group value, in the order
		/// the values first come, each with the rows of its items (grouped again by the next group-by column). A group keeps its
		/// expansion from the previous grouping; a new one starts as the GroupByRowInitialExpansionState says (collapsed by default).
		/// </summary>
		internal static List<UltraGridRow> Group(RowsCollection parent, RowsCollection source, IList items, int level, List<UltraGridRow> previous)
		{
			List<UltraGridColumn> columns = GroupByColumns(source);
			UltraGridColumn column = columns[level];
			Dictionary<string, bool> expanded = new Dictionary<string, bool>();
			if (previous != null)
				foreach (UltraGridGroupByRow old in previous.OfType<UltraGridGroupByRow>())
					old.CollectExpansion(expanded);
			UltraGridRow parentGroup = parent.GroupSource == null ? null : parent.ParentRow;
			string parentPath = parentGroup is UltraGridGroupByRow ? ((UltraGridGroupByRow)parentGroup).path : string.Empty;
			List<string> keys = new List<string>();
			Dictionary<string, string> shown = new Dictionary<string, string>();
			Dictionary<string, ArrayList> groups = new Dictionary<string, ArrayList>();
			foreach (object item in items)
			{
				// A row being added through the add row shows in the add row's place and joins its group once it is updated.
				UltraGridRow itemRow = source.FindRow(item);
				if (itemRow == source.AddRow)
					continue;
				UltraGridCell cell = itemRow.Cells[column];
				string text;
				string key = GroupValue(column.GroupByMode, cell.Value, cell.Text, out text);
				if (!groups.ContainsKey(key))
				{
					keys.Add(key);
					shown[key] = text;
					groups[key] = new ArrayList();
				}
				groups[key].Add(item);
			}
			UltraGridOverride over = source.Band.Override;
			GroupByRowInitialExpansionState initial = over.GroupByRowInitialExpansionState != GroupByRowInitialExpansionState.Default ? over.GroupByRowInitialExpansionState : source.Grid.DisplayLayout.Override.GroupByRowInitialExpansionState;
			List<UltraGridRow> result = new List<UltraGridRow>();
			foreach (string key in keys)
			{
				UltraGridGroupByRow row = new UltraGridGroupByRow(source.Grid);
				row.ParentCollection = parent;
				row.Column = column;
				row.path = parentPath + "/" + column.Key + "=" + key;
				row.heading = string.Format(CultureInfo.CurrentCulture, "{0} : {1}", column.Header.Caption, shown[key]);
				row.written = CountedDescription(row.heading, groups[key].Count);
				row.Description = row.written;
				bool wasExpanded;
				row.SetExpanded(expanded.TryGetValue(row.path, out wasExpanded) ? wasExpanded : initial == GroupByRowInitialExpansionState.Expanded);
				row.Rows = new RowsCollection(row, source, groups[key], level + 1);
				if (level + 1 < columns.Count)
					row.Rows.GroupByRowList = Group(row.Rows, source, groups[key], level + 1, previous == null ? null : previous.OfType<UltraGridGroupByRow>().SelectMany(p => p.Rows.GroupByRowList ?? new List<UltraGridRow>()).ToList());
				else
					foreach (UltraGridRow dataRow in row.Rows)
						dataRow.ParentCollection = row.Rows;
				result.Add(row);
			}
			return result;
		}

		private void CollectExpansion(Dictionary<string, bool> expanded)
		{
			expanded[this.path] = this.Expanded;
		}

		/// <summary>Raises the grid's InitializeGroupByRow for each group-by row, each before the groups under it.</summary>
		internal static void Initialize(List<UltraGridRow> rows)
		{
			foreach (UltraGridGroupByRow row in rows.OfType<UltraGridGroupByRow>())
			{
				row.Grid.OnInitializeGroupByRow(row);
				if (row.Rows.GroupByRowList != null)
					Initialize(row.Rows.GroupByRowList);
			}
		}

		/// <summary>
		/// The key of the group a cell value falls in, with the text the group-by row shows for it: by value (Default, Value), by its
		/// text (Text), by its first 1 to 4 characters (case aside), by a date's day, month or year, or by an Outlook-style range of
		/// days around today (OutlookDate); a value that is no date groups by its text in the date modes.
		/// </summary>
		internal static string GroupValue(GroupByMode mode, object value, string cellText, out string text)
		{
			text = cellText ?? string.Empty;
			if (value == null || value is DBNull)
				return "\0";
			int characters = mode == GroupByMode.FirstCharacter ? 1 : mode == GroupByMode.First2Characters ? 2 : mode == GroupByMode.First3Characters ? 3 : mode == GroupByMode.First4Characters ? 4 : 0;
			if (characters > 0)
			{
				text = text.Substring(0, Math.Min(characters, text.Length));
				return text.ToUpper(CultureInfo.CurrentCulture);
			}
			bool dateMode = mode == GroupByMode.Date || mode == GroupByMode.Month || mode == GroupByMode.Year || mode == GroupByMode.OutlookDate;
			if (dateMode && value is DateTime)
			{
				DateTime date = ((DateTime)value).Date;
				if (mode == GroupByMode.Date)
					text = date.ToString("d", CultureInfo.CurrentCulture);
				else if (mode == GroupByMode.Month)
					text = date.ToString("MMMM yyyy", CultureInfo.CurrentCulture);
				else if (mode == GroupByMode.Year)
					text = date.ToString("yyyy", CultureInfo.CurrentCulture);
				else
					text = OutlookDateRange(date);
				return text;
			}
			if (mode == GroupByMode.Text || dateMode)
				return text;
			return value.GetType().FullName + ":" + Convert.ToString(value, CultureInfo.InvariantCulture);
		}

		/// <summary>What a cell sorts by in a group-by column: its group's coarse value (a date's day, month or year, the first characters), so the next sort column orders the rows inside the group (then the full value, inside a first characters' group: RowsCollection.SortedList).</summary>
		internal static object SortValue(GroupByMode mode, UltraGridCell cell)
		{
			object value = cell.Value;
			if (value is DateTime && (mode == GroupByMode.Date || mode == GroupByMode.Month || mode == GroupByMode.Year))
			{
				DateTime date = (DateTime)value;
				return mode == GroupByMode.Date ? date.Date : new DateTime(date.Year, mode == GroupByMode.Month ? date.Month : 1, 1);
			}
			string text;
			return mode >= GroupByMode.FirstCharacter && mode <= GroupByMode.First4Characters ? GroupValue(mode, value, cell.Text, out text) : value;
		}

		/// <summary>The Outlook-style range of the date: Today, Tomorrow, Yesterday, later or earlier this week, next or last week, beyond next week, older.</summary>
		private static string OutlookDateRange(DateTime date)
		{
			DateTime today = DateTime.Today;
			int offset = ((int)today.DayOfWeek - (int)CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek + 7) % 7;
			DateTime weekStart = today.AddDays(-offset);
			if (date == today)
				return "Today";
			if (date == today.AddDays(1))
				return "Tomorrow";
			if (date == today.AddDays(-1))
				return "Yesterday";
			if (date > today)
				return date < weekStart.AddDays(7) ? "Later This Week" : date < weekStart.AddDays(14) ? "Next Week" : "Beyond Next Week";
			return date >= weekStart ? "Earlier This Week" : date >= weekStart.AddDays(-7) ? "Last Week" : "Older";
		}
	}
}
