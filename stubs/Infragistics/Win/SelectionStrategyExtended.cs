// Stand-in for the vendor control library (not its code): the selection strategy that allows ranges and Ctrl-click additions.
namespace Infragistics.Win
{
	public class SelectionStrategyExtended : SelectionStrategyBase
	{
		public SelectionStrategyExtended(ISelectionManager manager)
		{
			this.Manager = manager;
		}

		public ISelectionManager Manager { get; private set; }
	}
}
