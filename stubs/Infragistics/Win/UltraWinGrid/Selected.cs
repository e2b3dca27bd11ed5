// Stand-in for the vendor control library (not its code): what is selected in a grid.
namespace Infragistics.Win.UltraWinGrid
{
	public class Selected
	{
		private readonly SelectedCellsCollection cells;

		internal Selected(UltraGrid grid)
		{
			this.cells = new SelectedCellsCollection(grid);
			this.Columns = new SelectedColsCollection(grid);
			this.Rows = new SelectedRowsCollection(grid);
		}

		/// <summary>The selected rows.</summary>
		public SelectedRowsCollection Rows { get; private set; }

		/// <summary>The selected column headers.</summary>
		public SelectedColsCollection Columns { get; private set; }

		public SelectedCellsCollection Cells
		{
			get { return this.cells; }
		}
	}
}
