// Stand-in for the vendor control library (not its code): the base of the selection strategies.
namespace Infragistics.Win
{
	public abstract class SelectionStrategyBase : Infragistics.Shared.ISelectionStrategy
	{
	}
}
