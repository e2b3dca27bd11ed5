// Stand-in for the vendor control library (not its code): an entry of the navigation toolbar's history.
namespace Infragistics.Win.UltraWinToolbars
{
	public class NavigationHistoryItem
	{
		internal NavigationHistoryItem(string text, object tag)
		{
			this.Text = text;
			this.Tag = tag;
		}

		public string Text { get; private set; }
		public object Tag { get; private set; }
	}
}
