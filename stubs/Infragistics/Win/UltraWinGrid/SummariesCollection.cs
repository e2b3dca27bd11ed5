// Stand-in for the vendor control library (not its code): the summaries defined on a band.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class SummariesCollection
	{
		private readonly List<SummarySettings> summaries = new List<SummarySettings>();

		public int Count
		{
			get { return this.summaries.Count; }
		}

		public SummarySettings this[string key]
		{
			get { return this.summaries.Find(s => s.Key == key); }
		}

		public bool Exists(string key)
		{
			return this.summaries.Exists(s => s.Key == key);
		}

		/// <summary>Adds a summary of the formula, shown at the column.</summary>
		public SummarySettings Add(string key, string formula, SummaryPosition summaryPosition, UltraGridColumn summaryPositionColumn)
		{
			SummarySettings summary = new SummarySettings { Key = key, Formula = formula, SummaryPosition = summaryPosition, SummaryPositionColumn = summaryPositionColumn };
			summary.Band = summaryPositionColumn == null ? null : summaryPositionColumn.Band;
			this.summaries.Add(summary);
			return summary;
		}

		public void Remove(SummarySettings summary)
		{
			this.summaries.Remove(summary);
		}

		/// <summary>A plain stand-in: no summaries, so nothing lies left of them.</summary>
		public int GetLeftOfLeftMostSummary(UltraGridSummaryRow summaryRow)
		{
			return 0;
		}
	}
}
