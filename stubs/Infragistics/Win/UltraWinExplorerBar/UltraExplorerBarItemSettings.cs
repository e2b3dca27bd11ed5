// Stand-in for the vendor control library (not its code): the settings of explorer bar items.
namespace Infragistics.Win.UltraWinExplorerBar
{
	/// <summary>A property grid opens the settings, an item's or group's own as well as the bar's ItemSettings, so each can be set.</summary>
	[System.ComponentModel.TypeConverter(typeof(System.ComponentModel.ExpandableObjectConverter))]
	public class UltraExplorerBarItemSettings
	{
		public ItemStyle Style { get; set; }
		public ItemDragStyle AllowDragCopy { get; set; }
		public ItemDragStyle AllowDragMove { get; set; }
		public DefaultableBoolean AllowEdit { get; set; }
		public ItemAppearances AppearancesSmall { get; } = new ItemAppearances();
		public ItemAppearances AppearancesLarge { get; } = new ItemAppearances();

		/// <summary>The space, in pixels, in front of the item's image and text.</summary>
		public int Indent { get; set; }
		public DefaultableBoolean UseDefaultImage { get; set; }
		public ItemHotTrackStyle HotTrackStyle { get; set; }
	}
}
