// Stand-in for the vendor control library (not its code): an item of a list bar group.
namespace Infragistics.Win.UltraWinListBar
{
	public class Item
	{
		private Appearance appearance;

		public Item(string key, string text)
		{
			this.Key = key;
			this.Text = text;
		}

		public string Key { get; set; }
		public string Text { get; set; }
		public int LargeImageIndex { get; set; } = -1;
		public int SmallImageIndex { get; set; } = -1;

		/// <summary>The group whose items hold this item.</summary>
		public Group Group { get; internal set; }

		/// <summary>The item's appearance, made on first use.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
