// Stand-in for the vendor control library (not its code): the selection strategy that allows no selection.
namespace Infragistics.Win
{
	public class SelectionStrategyNone : SelectionStrategyBase
	{
		public SelectionStrategyNone(Infragistics.Shared.ISelectionManager manager)
		{
			this.Manager = manager;
		}

		public Infragistics.Shared.ISelectionManager Manager { get; private set; }
	}
}
