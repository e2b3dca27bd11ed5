// Stand-in for the vendor control library (not its code): the kinds of formula errors.
namespace Infragistics.Win.CalcEngine
{
	public enum UltraCalcErrorCode
	{
		Reference,
		Value,
		Div,
		NA,
		Num,
		Null,
		Name
	}
}
