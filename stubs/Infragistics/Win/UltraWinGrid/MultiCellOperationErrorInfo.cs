// Stand-in for the vendor control library (not its code): what failed in an operation on several cells.
namespace Infragistics.Win.UltraWinGrid
{
	public class MultiCellOperationErrorInfo
	{
		public MultiCellOperationErrorInfo(MultiCellOperation operation, UltraGridCell errorCell)
		{
			this.Operation = operation;
			this.ErrorCell = errorCell;
		}

		public MultiCellOperation Operation { get; private set; }
		public UltraGridCell ErrorCell { get; private set; }
	}
}
