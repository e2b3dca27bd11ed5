// Stand-in for the vendor control library (not its code): the selection strategy that allows ranges and Ctrl-click additions.
namespace Infragistics.Win
{
	public class SelectionStrategyExtended : SelectionStrategyBase
	{
		public SelectionStrategyExtended(Infragistics.Shared.ISelectionManager manager)
		{
			this.Manager = manager;
		}

		public Infragistics.Shared.ISelectionManager Manager { get; private set; }
	}
}
