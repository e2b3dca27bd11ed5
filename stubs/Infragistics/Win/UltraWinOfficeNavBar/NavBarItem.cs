// Stand-in for the vendor control library (not its code): an item of an Office navigation bar.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class NavBarItem : Infragistics.Shared.KeyedSubObjectBase
	{
		public NavBarItem()
		{
		}

		public NavBarItem(string key)
		{
			this.Key = key;
		}

		public string Text { get; set; }
		/// <summary>The caption of the item's peek.</summary>
		public string PeekCaption { get; set; }
		public bool Visible { get; set; } = true;
		public NavBarItemSettings Settings { get; } = new NavBarItemSettings();
		/// <summary>The bar the item was added to.</summary>
		public UltraOfficeNavBar NavBar { get; internal set; }
	}
}
