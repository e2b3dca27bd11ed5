// Stand-in for the vendor control library (not its code): handler of the formula builder's OperandInitializing event.
namespace Infragistics.Win.UltraWinCalcManager.FormulaBuilder
{
	public delegate void OperandInitializingEventHandler(object sender, OperandInitializingEventArgs e);
}
