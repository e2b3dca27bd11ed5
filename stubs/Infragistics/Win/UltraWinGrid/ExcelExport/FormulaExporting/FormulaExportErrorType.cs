// Stand-in for the vendor control library (not its code): the kinds of formulas that could not be exported.
namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	/// <summary>A plain stand-in: the formula translation that reports these is not part of this build.</summary>
	internal enum FormulaExportErrorType
	{
	}
}
