// Stand-in for the vendor control library (not its code): the kinds of undoable spreadsheet operations.
namespace Infragistics.Controls.Grids.Core
{
	internal enum SpreadsheetTransactionOperation
	{
		Sort,
	}
}
