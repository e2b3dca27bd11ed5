// Stand-in for the vendor control library (not its code): a row showing the summaries of a rows collection.
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridSummaryRow : UltraGridRow
	{
		internal UltraGridSummaryRow(UltraGrid grid)
			: base(grid, null)
		{
		}

		public override bool IsSummaryRow
		{
			get { return true; }
		}

		/// <summary>A plain stand-in: group-by rows here have no summary rows.</summary>
		public static UltraGridSummaryRow GetInGroupByRowSummaryContext(UltraGridGroupByRow groupByRow)
		{
			return null;
		}
	}
}
