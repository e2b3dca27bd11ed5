// Stand-in for the vendor control library (not its code): the kind of error a grid's Error event reports.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ErrorType
	{
		Generic,
		Data,
		MultiCellOperation
	}
}
