// Stand-in for the vendor control library (not its code): an item of a gallery tool (keeps what is set).
namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryToolItem
	{
		internal GalleryToolItem(string key)
		{
			this.Key = key;
		}

		public string Key { get; private set; }

		/// <summary>The item's key (its name).</summary>
		public override string ToString()
		{
			return this.Key;
		}

		public string Title { get; set; }
		public string Description { get; set; }
		public string ToolTipText { get; set; }
		public object Tag { get; set; }
		public GalleryToolItemSettings Settings { get; } = new GalleryToolItemSettings();
	}
}
