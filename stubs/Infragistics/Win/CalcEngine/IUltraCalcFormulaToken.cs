// Stand-in for the vendor control library (not its code): a token of a parsed calculation formula.
namespace Infragistics.Win.CalcEngine
{
	public interface IUltraCalcFormulaToken
	{
	}
}
