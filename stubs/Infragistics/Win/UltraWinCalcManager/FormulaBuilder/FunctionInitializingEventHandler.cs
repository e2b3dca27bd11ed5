// Stand-in for the vendor control library (not its code): handler of the formula builder's FunctionInitializing event.
namespace Infragistics.Win.UltraWinCalcManager.FormulaBuilder
{
	public delegate void FunctionInitializingEventHandler(object sender, FunctionInitializingEventArgs e);
}
