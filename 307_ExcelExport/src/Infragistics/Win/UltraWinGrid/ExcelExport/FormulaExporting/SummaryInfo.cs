/*
 * Identifies a summary target by its summary value and summary row so it can key dictionaries; its
 * formula text comes from the value's summary settings.
 */
namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	struct SummaryInfo : IFormulaTargetInfo
	{
		private readonly SummaryValue summaryValue;
		private readonly UltraGridSummaryRow summaryRow;

		public SummaryInfo( SummaryValue summaryValue, UltraGridSummaryRow summaryRow )
		{
			this.summaryValue = summaryValue;
			this.summaryRow = summaryRow;
		}

		public SummaryValue SummaryValue
		{
			get
			{
				return this.summaryValue;
			}
		}

		public UltraGridSummaryRow SummaryRow
		{
			get
			{
				return this.summaryRow;
			}
		}

		#region IFormulaTargetInfo Members

		public string FormulaString
		{
			get
			{
				return this.summaryValue.SummarySettings.Formula;
			}
		}

		#endregion IFormulaTargetInfo Members

		public override bool Equals( object obj )
		{
			if ( !( obj is SummaryInfo ) )
				return false;

			SummaryInfo summaryInfo = (SummaryInfo)obj;
			// Both fields are compared with ==, so the same summary value under two different
			// summary rows counts as two separate targets.
			return this.summaryValue == summaryInfo.summaryValue &&
				this.summaryRow == summaryInfo.summaryRow;
		}

		public override int GetHashCode()
		{
			// A null summary row falls back to the value's hash alone; otherwise the row's hash is
			// shifted 16 bits and OR'd in.
			if ( this.summaryRow != null )
				return this.summaryValue.GetHashCode() | ( this.summaryRow.GetHashCode() << 16 );
			else
				return this.summaryValue.GetHashCode();
		}
	}
}
