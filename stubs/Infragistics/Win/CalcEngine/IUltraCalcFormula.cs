// Stand-in for the vendor control library (not its code): a parsed calculation formula.
namespace Infragistics.Win.CalcEngine
{
	public interface IUltraCalcFormula
	{
		/// <summary>The formula's tokens in order.</summary>
		IUltraCalcFormulaToken[] GetTokens();
	}
}
