// Stand-in for the vendor control library (not its code): the list bar item an event is about.
namespace Infragistics.Win.UltraWinListBar
{
	public class ItemEventArgs : System.EventArgs
	{
		public ItemEventArgs(Item item)
		{
			this.Item = item;
		}

		public Item Item { get; private set; }
	}
}
