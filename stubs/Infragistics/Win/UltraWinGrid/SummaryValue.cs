// Stand-in for the vendor control library (not its code): the value of a summary over a rows collection.
namespace Infragistics.Win.UltraWinGrid
{
	public class SummaryValue
	{
		public SummarySettings SummarySettings { get; internal set; }
		public RowsCollection ParentRows { get; internal set; }
		public SummaryValuesCollection ParentCollection { get; internal set; }
		public string SummaryText { get; internal set; }
		public Appearance Appearance { get; set; }

		public void ResolveAppearance(UltraGridSummaryRow summaryRow, ref AppearanceData appData, ref AppearancePropFlags flags)
		{
			AppearanceData.Merge(ref appData, this.Appearance, ref flags);
		}
		public string ToolTipText { get; set; }
	}
}
