// Stand-in for the vendor control library (not its code): the selection strategy that allows one item at a time.
namespace Infragistics.Win
{
	public class SelectionStrategySingle : SelectionStrategyBase
	{
		public SelectionStrategySingle(Infragistics.Shared.ISelectionManager manager)
		{
			this.Manager = manager;
		}

		public Infragistics.Shared.ISelectionManager Manager { get; private set; }
	}
}
