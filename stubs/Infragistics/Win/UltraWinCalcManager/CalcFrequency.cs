// Stand-in for the vendor control library (not its code): when the calc manager recalculates its formulas.
namespace Infragistics.Win.UltraWinCalcManager
{
	public enum CalcFrequency
	{
		Asynchronous,
		Synchronous,
		Manual,
	}
}
