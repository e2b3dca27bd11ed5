// Stand-in for the vendor control library (not its code): the summaries defined on a band.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class SummariesCollection : IEnumerable<SummarySettings>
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
			SummarySettings summary = new SummarySettings { Key = key, SummaryType = SummaryType.Formula, Formula = formula, SummaryPosition = summaryPosition, SummaryPositionColumn = summaryPositionColumn };
			summary.Band = summaryPositionColumn == null ? null : summaryPositionColumn.Band;
			this.summaries.Add(summary);
			return summary;
		}

		/// <summary>Adds a summary of the type over the source column, shown at the position.</summary>
		public SummarySettings Add(SummaryType summaryType, UltraGridColumn sourceColumn, SummaryPosition summaryPosition)
		{
			SummarySettings summary = new SummarySettings { SummaryType = summaryType, SourceColumn = sourceColumn, SummaryPosition = summaryPosition, SummaryPositionColumn = sourceColumn };
			summary.Band = sourceColumn == null ? null : sourceColumn.Band;
			this.summaries.Add(summary);
			return summary;
		}

		/// <summary>Adds a summary of the type over the source column under the key.</summary>
		public SummarySettings Add(string key, SummaryType summaryType, UltraGridColumn sourceColumn)
		{
			SummarySettings summary = this.Add(summaryType, sourceColumn, SummaryPosition.UseSummaryPositionColumn);
			summary.Key = key;
			return summary;
		}

		public IEnumerator<SummarySettings> GetEnumerator()
		{
			return this.summaries.GetEnumerator();
		}

		System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator()
		{
			return this.summaries.GetEnumerator();
		}

		public void AddRange(SummarySettings[] summaries)
		{
			this.summaries.AddRange(summaries);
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
		public void Clear()
		{
			this.summaries.Clear();
		}
		/// <summary>Adds a summary of the type over the source column under the key, shown at the position.</summary>
		public SummarySettings Add(string key, SummaryType summaryType, UltraGridColumn sourceColumn, SummaryPosition summaryPosition)
		{
			SummarySettings summary = this.Add(summaryType, sourceColumn, summaryPosition);
			summary.Key = key;
			return summary;
		}
	}
}
