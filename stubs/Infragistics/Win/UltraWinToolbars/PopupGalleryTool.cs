// Stand-in for the vendor control library (not its code): a tool that drops down a gallery of items, one of which may be selected by key.
using System.Drawing;

namespace Infragistics.Win.UltraWinToolbars
{
	public class PopupGalleryTool : ToolBase
	{
		public PopupGalleryTool(string key) : base(key)
		{
		}

		public GalleryToolItemCollection Items { get; } = new GalleryToolItemCollection();
		public GalleryToolItemSettings ItemSettings { get; } = new GalleryToolItemSettings();
		public GalleryItemPadding ItemPadding { get; } = new GalleryItemPadding();
		public Size ItemSizeInPreview { get; set; }
		public ItemStyle ItemStyle { get; set; }
		public bool ShowPreviewInRibbon { get; set; } = true;
		public int MinPreviewColumns { get; set; }
		public int MaxPreviewColumns { get; set; }
		public ShowGalleryItemText ShowItemText { get; set; }

		/// <summary>The named groups of the gallery's items.</summary>
		public GalleryToolItemGroupCollection Groups { get; } = new GalleryToolItemGroupCollection();

		/// <summary>The filters, each showing some of the groups.</summary>
		public GalleryToolItemGroupFilterCollection GroupFilters { get; } = new GalleryToolItemGroupFilterCollection();

		private string selectedGroupFilterKey;

		/// <summary>The key of the filter in use; a change raises the manager's GalleryToolFilterChange.</summary>
		public string SelectedGroupFilterKey
		{
			get { return this.selectedGroupFilterKey; }
			set
			{
				if (value == this.selectedGroupFilterKey)
					return;
				this.selectedGroupFilterKey = value;
				if (this.ToolbarsManager != null)
					this.ToolbarsManager.OnGalleryToolFilterChange(this, value);
			}
		}
		public int MinDropDownColumns { get; set; }
		public int MaxDropDownColumns { get; set; }

		/// <summary>The key of the selected item (null for none).</summary>
		public string SelectedItemKey { get; set; }
	}
}
