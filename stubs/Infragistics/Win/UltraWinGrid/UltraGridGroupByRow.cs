// Stand-in for the vendor control library (not its code): a row heading a group of rows with one value in the grouped column.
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

		/// <summary>The group's description with its summaries as text.</summary>
		public string DescriptionWithSummaries
		{
			get { return this.Description; }
		}
	}
}
