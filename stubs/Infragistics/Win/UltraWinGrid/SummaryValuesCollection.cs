// Stand-in for the vendor control library (not its code): the summary values of a rows collection.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>A plain stand-in: the grid here computes no summaries, so the collection stays empty and the summary areas have no height.</summary>
	public class SummaryValuesCollection : IEnumerable<SummaryValue>
	{
		private readonly List<SummaryValue> values = new List<SummaryValue>();

		public int Count
		{
			get { return this.values.Count; }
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
				SummaryValue value = this.values.Find(v => v.SummarySettings != null && v.SummarySettings.Key == key);
				if (value == null && this.rows != null && this.rows.Band.Summaries.Exists(key))
				{
					value = new SummaryValue { SummarySettings = this.rows.Band.Summaries[key], ParentRows = this.rows, ParentCollection = this };
					this.values.Add(value);
				}
				return value;
			}
		}

		public SummaryValue this[int index]
		{
			get { return this.values[index]; }
		}

		public string SummaryFooterCaptionResolved { get; set; }

		public int IndexOf(SummaryValue value)
		{
			return this.values.IndexOf(value);
		}

		public SummaryValue GetSummaryValueFromPosition(SummaryPosition position, UltraGridColumn column, int level)
		{
			return null;
		}

		public SummaryValue GetSummaryValueFromPosition(SummaryPosition position, UltraGridColumn column, int level, UltraGridSummaryRow summaryRow)
		{
			return null;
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
			return this.values.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
