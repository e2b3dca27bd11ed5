// Stand-in for the vendor control library (not its code): a summary defined on a band.
namespace Infragistics.Win.UltraWinGrid
{
	public class SummarySettings : Infragistics.Win.CalcEngine.IFormulaProvider
	{
		public Appearance Appearance { get; set; } = new Appearance();
		internal SummarySettings()
		{
		}

		/// <summary>The designer's form: a summary of the type and formula, shown at the column named by key.</summary>
		public SummarySettings(string key, SummaryType summaryType, string formula, UltraGridColumn sourceColumn, int sourceColumnIndex, bool sourceColumnIsInCurrentBand,
			string summaryPositionBandKey, int summaryPositionBandIndex, SummaryPosition summaryPosition, string summaryPositionColumnKey, int summaryPositionColumnIndex, bool summaryPositionColumnIsInCurrentBand)
		{
			this.Key = key;
			this.SummaryType = summaryType;
			this.Formula = formula;
			this.SummaryPosition = summaryPosition;
			this.SummaryPositionColumnKey = summaryPositionColumnKey;
		}

		public SummaryType SummaryType { get; set; }
		public UltraGridColumn SourceColumn { get; set; }
		internal string SummaryPositionColumnKey { get; private set; }
		public string DisplayFormat { get; set; }
		public Appearance GroupBySummaryValueAppearance { get; set; }
		public string Formula { get; set; }
		public UltraGridBand Band { get; internal set; }
		public string Key { get; internal set; }
		public SummaryPosition SummaryPosition { get; set; }
		public UltraGridColumn SummaryPositionColumn { get; set; }
		/// <summary>Where the summary is shown (Default: where the band's or layout's override says, else below the rows; None: not shown).</summary>
		public SummaryDisplayAreas SummaryDisplayArea { get; set; } = SummaryDisplayAreas.Default;
		public string ToolTipText { get; set; }
	}
}
