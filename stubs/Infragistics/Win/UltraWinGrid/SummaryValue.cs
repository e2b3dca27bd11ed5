// Stand-in for the vendor control library (not its code): the value of a summary over a rows collection, computed from the rows' cells each time it is read.
using System;
using System.Collections.Generic;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public class SummaryValue
	{
		public SummarySettings SummarySettings { get; internal set; }
		public RowsCollection ParentRows { get; internal set; }
		public SummaryValuesCollection ParentCollection { get; internal set; }
		public Appearance Appearance { get; set; }

		/// <summary>The column under which the grid shows the summary (set when the summary lines are laid out).</summary>
		internal UltraGridColumn ShownColumn { get; set; }

		/// <summary>
		/// The summary over the rows not hidden: Sum and Average of the source column's numbers (no numbers: a
		/// sum of 0, no average), Minimum and Maximum of its values, Count of the rows; a Formula summary is
		/// evaluated by the grid's calc manager (none: no value); a Custom summary has no calculator here.
		/// </summary>
		internal object Value
		{
			get
			{
				SummarySettings settings = this.SummarySettings;
				UltraGridBand band = this.ParentRows.Band;
				// Grouped rows are summed over the data rows under their group-by rows.
				List<UltraGridRow> rows = this.ParentRows.DataRows().Where(r => !r.HiddenResolved).ToList();
				if (settings.SummaryType == SummaryType.Formula)
				{
					UltraGrid grid = band.Layout == null ? null : band.Layout.Grid;
					return grid == null || grid.CalcManager == null ? null : grid.CalcManager.EvaluateSummary(settings.Formula, rows, band);
				}
				if (settings.SummaryType == SummaryType.Count)
					return rows.Count;
				UltraGridColumn column = settings.SourceColumn;
				if (settings.SummaryType == SummaryType.Custom || column == null)
					return null;
				List<object> values = rows.Select(r => r.Cells[column].Value).Where(v => v != null && !(v is DBNull)).ToList();
				if (settings.SummaryType == SummaryType.Minimum || settings.SummaryType == SummaryType.Maximum)
				{
					List<object> comparable = values.Where(v => v is IComparable).ToList();
					if (comparable.Count == 0 || comparable.Any(v => v.GetType() != comparable[0].GetType()))
						return null;
					comparable.Sort(Comparer<object>.Default);
					return settings.SummaryType == SummaryType.Minimum ? comparable[0] : comparable[comparable.Count - 1];
				}
				List<object> numbers = values.Where(v => v is IConvertible && !(v is string) && !(v is bool) && !(v is DateTime) && !(v is char)).ToList();
				if (settings.SummaryType == SummaryType.Average && numbers.Count == 0)
					return null;
				if (numbers.All(v => v is decimal))
				{
					decimal sum = numbers.Sum(v => (decimal)v);
					return settings.SummaryType == SummaryType.Sum ? sum : sum / numbers.Count;
				}
				double total = numbers.Sum(v => Convert.ToDouble(v, System.Globalization.CultureInfo.InvariantCulture));
				return settings.SummaryType == SummaryType.Sum ? total : total / numbers.Count;
			}
		}

		/// <summary>The value put into the summary's DisplayFormat ({0} stands for it), else shown after the summary type's name ("Sum = 12"; a formula's value alone); empty when there is no value.</summary>
		public string SummaryText
		{
			get
			{
				object value = this.Value;
				if (value == null)
					return string.Empty;
				string format = this.SummarySettings.DisplayFormat;
				if (string.IsNullOrEmpty(format))
					format = this.SummarySettings.SummaryType == SummaryType.Formula || this.SummarySettings.SummaryType == SummaryType.Custom ? "{0}" : this.SummarySettings.SummaryType + " = {0}";
				try
				{
					return string.Format(System.Globalization.CultureInfo.CurrentCulture, format, value);
				}
				catch (FormatException)
				{
					return Convert.ToString(value, System.Globalization.CultureInfo.CurrentCulture);
				}
			}
		}

		public void ResolveAppearance(UltraGridSummaryRow summaryRow, ref AppearanceData appData, ref AppearancePropFlags flags)
		{
			AppearanceData.Merge(ref appData, this.Appearance, ref flags);
		}
		public string ToolTipText { get; set; }
	}
}
