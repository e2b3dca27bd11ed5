// Stand-in for the vendor control library (not its code): constants that exported formulas refer to by workbook names.
namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	/// <summary>A plain stand-in: the formula translation that names constants is not part of this build, so no constants are named.</summary>
	internal enum NamedReferenceConstant
	{
	}
}
