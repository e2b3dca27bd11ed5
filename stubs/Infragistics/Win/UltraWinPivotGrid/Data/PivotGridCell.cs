// Stand-in for the vendor control library (not its code): the cell where a pivot grid row and column meet.
namespace Infragistics.Win.UltraWinPivotGrid.Data
{
	public class PivotGridCell
	{
		internal PivotGridCell(PivotGridRow row, PivotGridColumn column)
		{
			this.Row = row;
			this.Column = column;
		}

		public PivotGridRow Row { get; private set; }
		public PivotGridColumn Column { get; private set; }

		/// <summary>What a click on the cell does (the stand-in grid always selects the cell).</summary>
		internal static CellClickAction GetClickAction(UltraPivotGrid control, int rowIndex, int columnIndex)
		{
			return CellClickAction.SelectCell;
		}

		/// <summary>A row and column index pair.</summary>
		internal class SimpleCell
		{
			internal SimpleCell(int row, int column)
			{
				this.Initialize(row, column);
			}

			internal int Row { get; private set; }
			internal int Column { get; private set; }

			internal void Initialize(int row, int column)
			{
				this.Row = row;
				this.Column = column;
			}
		}
	}
}
