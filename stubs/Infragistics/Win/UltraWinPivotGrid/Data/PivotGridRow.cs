// Stand-in for the vendor control library (not its code): a row of a pivot grid and its cells.
namespace Infragistics.Win.UltraWinPivotGrid.Data
{
	public class PivotGridRow : PivotGridAxisItemBase
	{
		private readonly PivotGridData data;
		private PivotGridCellsCollection cells;

		internal PivotGridRow(PivotGridData data, int index, string key) : base(index, key)
		{
			this.data = data;
		}

		public PivotGridCellsCollection Cells
		{
			get { return this.cells ?? (this.cells = new PivotGridCellsCollection(this.data, this)); }
		}
	}
}
