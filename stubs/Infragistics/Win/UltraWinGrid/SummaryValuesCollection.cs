// Stand-in for the vendor control library (not its code): the summary values of a rows collection.
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>The values of the summaries of the rows' band (one each); the grid shows them on summary lines above or below the rows (the summary areas the exporters ask for have no height here).</summary>
	public class SummaryValuesCollection : IEnumerable<SummaryValue>
	{
		private readonly List<SummaryValue> values = new List<SummaryValue>();

		public int Count
		{
			get { this.Sync(); return this.values.Count; }
		}

		/// <summary>Gives each summary of the rows' band its value (in the band's order) and drops the values of removed summaries.</summary>
		private void Sync()
		{
			if (this.rows == null)
				return;
			List<SummaryValue> current = new List<SummaryValue>();
			foreach (SummarySettings settings in this.rows.Band.Summaries)
				current.Add(this.values.Find(v => v.SummarySettings == settings) ?? new SummaryValue { SummarySettings = settings, ParentRows = this.rows, ParentCollection = this });
			this.values.Clear();
			this.values.AddRange(current);
		}

		/// <summary>Where the summary is shown: its own display area unless Default, else the band's or the layout's override (where not Default, None included), else the Default place: below each list of data rows and in the group-by rows.</summary>
		internal SummaryDisplayAreas GetDisplayArea(SummarySettings settings)
		{
			if (settings.SummaryDisplayArea != SummaryDisplayAreas.Default)
				return settings.SummaryDisplayArea;
			UltraGridBand band = this.rows.Band;
			foreach (UltraGridOverride over in new[] { band.Override, band.Layout == null ? null : band.Layout.Override })
				if (over != null && over.SummaryDisplayArea != SummaryDisplayAreas.Default)
					return over.SummaryDisplayArea;
			return SummaryDisplayAreas.Bottom | SummaryDisplayAreas.InGroupByRows;
		}

		/// <summary>
		/// The summary lines shown above (top) or below the rows: those in the Top or TopFixed (Bottom or BottomFixed) area, where
		/// the rows are group-by rows only those also in the GroupByRowsFooter area. Each summary stands under its position column (a
		/// Left, Center or Right summary under the first, middle or last shown column); several under one column go
		/// on successive lines. Each line lists its values.
		/// </summary>
		internal List<List<SummaryValue>> GetLines(bool top)
		{
			return this.GetLines(top ? SummaryDisplayAreas.Top | SummaryDisplayAreas.TopFixed : SummaryDisplayAreas.Bottom | SummaryDisplayAreas.BottomFixed,
				this.rows != null && this.rows.FirstOrDefault() is UltraGridGroupByRow ? SummaryDisplayAreas.GroupByRowsFooter : SummaryDisplayAreas.None);
		}

		/// <summary>The summary lines of the summaries shown in one of the areas (in group-by rows: InGroupByRows) and in every area of alsoIn.</summary>
		internal List<List<SummaryValue>> GetLines(SummaryDisplayAreas areas, SummaryDisplayAreas alsoIn = SummaryDisplayAreas.None)
		{
			List<List<SummaryValue>> lines = new List<List<SummaryValue>>();
			if (this.rows == null || this.rows.Band.Summaries.Count == 0)
				return lines;
			this.Sync();
			UltraGridBand band = this.rows.Band;
			List<UltraGridColumn> shown = band.Columns.Where(c => !c.Hidden).OrderBy(c => c.Header.VisiblePosition).ToList();
			if (shown.Count == 0)
				return lines;
			Dictionary<UltraGridColumn, int> levels = new Dictionary<UltraGridColumn, int>();
			foreach (SummaryValue value in this.values)
			{
				SummaryDisplayAreas area = this.GetDisplayArea(value.SummarySettings);
				if ((area & areas) == 0 || (area & alsoIn) != alsoIn)
					continue;
				UltraGridColumn column = this.GetPositionColumn(value.SummarySettings, shown);
				if (column == null || !shown.Contains(column))
					continue;
				value.ShownColumn = column;
				int level;
				levels.TryGetValue(column, out level);
				levels[column] = level + 1;
				if (lines.Count <= level)
					lines.Add(new List<SummaryValue>());
				lines[level].Add(value);
			}
			return lines;
		}

		/// <summary>The column the summary stands under: its position column (or the one the designer named), else its source column; a Left, Center or Right summary's is the first, middle or last of the shown columns.</summary>
		private UltraGridColumn GetPositionColumn(SummarySettings settings, List<UltraGridColumn> shown)
		{
			if (settings.SummaryPosition == SummaryPosition.Left)
				return shown[0];
			if (settings.SummaryPosition == SummaryPosition.Center)
				return shown[(shown.Count - 1) / 2];
			if (settings.SummaryPosition == SummaryPosition.Right)
				return shown[shown.Count - 1];
			UltraGridBand band = this.rows.Band;
			if (settings.SummaryPositionColumn != null)
				return settings.SummaryPositionColumn;
			if (settings.SummaryPositionColumnKey != null && band.Columns.Exists(settings.SummaryPositionColumnKey))
				return band.Columns[settings.SummaryPositionColumnKey];
			return settings.SourceColumn;
		}

		/// <summary>Draws a summary line plainly: the line in the control colour, each value's text in its column's place (the layout's summary value colours where set).</summary>
		internal static void DrawLine(Graphics graphics, List<SummaryValue> line, List<KeyValuePair<UltraGridColumn, Rectangle>> cellBounds, Font font, TextFormatFlags flags)
		{
			if (cellBounds.Count == 0 || line.Count == 0)
				return;
			Rectangle bounds = Rectangle.Union(cellBounds[0].Value, cellBounds[cellBounds.Count - 1].Value);
			graphics.FillRectangle(SystemBrushes.Control, bounds);
			UltraGridLayout layout = line[0].ParentRows.Band.Layout;
			Appearance appearance = layout == null ? null : layout.Override.SummaryValueAppearance;
			for (int i = 0; i < cellBounds.Count; i++)
			{
				SummaryValue value = line.Find(v => v.ShownColumn == cellBounds[i].Key);
				if (value == null)
					continue;
				// A value's text may run on over the next columns of the line that show no value.
				Rectangle cell = cellBounds[i].Value;
				for (int next = i + 1; next < cellBounds.Count && !line.Exists(v => v.ShownColumn == cellBounds[next].Key); next++)
					cell = Rectangle.Union(cell, cellBounds[next].Value);
				if (appearance != null && !appearance.BackColor.IsEmpty)
					using (SolidBrush brush = new SolidBrush(appearance.BackColor))
						graphics.FillRectangle(brush, cell);
				Color foreColor = appearance != null && !appearance.ForeColor.IsEmpty ? appearance.ForeColor : SystemColors.ControlText;
				TextRenderer.DrawText(graphics, value.SummaryText, font, Rectangle.Inflate(cell, -3, 0), foreColor, flags);
			}
			graphics.DrawLine(SystemPens.ControlDark, bounds.Left, bounds.Top, bounds.Right, bounds.Top);
		}

		private readonly RowsCollection rows;

		public SummaryValuesCollection()
		{
		}

		/// <summary>The summary values of the rows (made on first use for each summary of their band).</summary>
		internal SummaryValuesCollection(RowsCollection rows)
		{
			this.rows = rows;
		}

		/// <summary>The value of the summary with the key (null when the rows' band has no such summary).</summary>
		public SummaryValue this[string key]
		{
			get
			{
				this.Sync();
				return this.values.Find(v => v.SummarySettings != null && v.SummarySettings.Key == key);
			}
		}

		public SummaryValue this[int index]
		{
			get { this.Sync(); return this.values[index]; }
		}

		public string SummaryFooterCaptionResolved { get; set; }

		public int IndexOf(SummaryValue value)
		{
			this.Sync();
			return this.values.IndexOf(value);
		}

		/// <summary>The level-th summary (0 first) shown at the position: under the column, or Left, Center or Right (null when there is none).</summary>
		public SummaryValue GetSummaryValueFromPosition(SummaryPosition position, UltraGridColumn column, int level)
		{
			if (this.rows == null)
				return null;
			this.Sync();
			List<UltraGridColumn> shown = this.rows.Band.Columns.Where(c => !c.Hidden).OrderBy(c => c.Header.VisiblePosition).ToList();
			List<SummaryValue> found = this.values.Where(v => this.GetDisplayArea(v.SummarySettings) != SummaryDisplayAreas.None
				&& (position == SummaryPosition.UseSummaryPositionColumn ? v.SummarySettings.SummaryPosition == position && shown.Count > 0 && this.GetPositionColumn(v.SummarySettings, shown) == column : v.SummarySettings.SummaryPosition == position)).ToList();
			return level >= 0 && level < found.Count ? found[level] : null;
		}

		public SummaryValue GetSummaryValueFromPosition(SummaryPosition position, UltraGridColumn column, int level, UltraGridSummaryRow summaryRow)
		{
			return this.GetSummaryValueFromPosition(position, column, level);
		}

		public int GetCaptionAreaHeight(UltraGridSummaryRow summaryRow) { return 0; }
		public int GetFixedFooterAreaHeight(UltraGridSummaryRow summaryRow) { return 0; }
		public int GetFreeFormFooterAreaHeight(UltraGridSummaryRow summaryRow) { return 0; }
		public int GetFreeFormSummaryLineHeight(int line, UltraGridSummaryRow summaryRow) { return 0; }
		public int GetFixedSummaryLineHeight(int index, UltraGridSummaryRow summaryRow) { return 0; }

		public void ResolveSummaryFooterAppearance(UltraGridSummaryRow summaryRow, ref AppearanceData appData, ref AppearancePropFlags flags)
		{
		}

		public void ResolveSummaryFooterCaptionAppearance(ref AppearanceData appData, ref AppearancePropFlags flags)
		{
		}

		public IEnumerator<SummaryValue> GetEnumerator()
		{
			this.Sync();
			return this.values.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
