// Stand-in for the vendor control library (not its code): a grid cell or summary whose value a formula gives.
namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	internal interface IFormulaTargetInfo
	{
		/// <summary>The formula whose result the target shows.</summary>
		string FormulaString { get; }
	}
}
