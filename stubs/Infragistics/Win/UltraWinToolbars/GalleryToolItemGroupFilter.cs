// Stand-in for the vendor control library (not its code): a filter of a gallery that shows some of its groups (by group key).
namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryToolItemGroupFilter
	{
		internal GalleryToolItemGroupFilter(string key)
		{
			this.Key = key;
		}

		public string Key { get; private set; }
		public string Text { get; set; }

		/// <summary>The keys of the groups the filter shows.</summary>
		public KeysCollection Groups { get; } = new KeysCollection();
	}
}
