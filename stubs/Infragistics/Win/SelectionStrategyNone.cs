// Stand-in for the vendor control library (not its code): the selection strategy that allows no selection.
namespace Infragistics.Win
{
	public class SelectionStrategyNone : SelectionStrategyBase
	{
		public SelectionStrategyNone(ISelectionManager manager)
		{
			this.Manager = manager;
		}

		public ISelectionManager Manager { get; private set; }
	}
}
