// Stand-in for the vendor control library (not its code): the rows and columns a pivot grid shows.
namespace Infragistics.Win.UltraWinPivotGrid.Data
{
	internal class PivotGridData
	{
		private PivotGridColumnsCollection columns;
		private PivotGridRowsCollection rows;

		internal PivotGridColumnsCollection Columns
		{
			get { return this.columns ?? (this.columns = new PivotGridColumnsCollection()); }
		}

		internal PivotGridRowsCollection Rows
		{
			get { return this.rows ?? (this.rows = new PivotGridRowsCollection(this)); }
		}

		/// <summary>True when the cell's row and column are in the grid.</summary>
		internal bool IsCellValid(PivotGridCell.SimpleCell cell)
		{
			return cell != null
				&& cell.Row >= 0 && cell.Row < this.Rows.Count
				&& cell.Column >= 0 && cell.Column < this.Columns.Count;
		}
	}
}
