// Stand-in for the vendor control library (not its code): an item of a list tool.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ListToolItem
	{
		public ListToolItem(string key, string text)
		{
			this.Key = key;
			this.Text = text;
		}

		public string Key { get; private set; }
		public string Text { get; set; }
		public bool Enabled { get; set; } = true;

		private Appearance appearance;

		/// <summary>The item's appearance, made on first use.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
