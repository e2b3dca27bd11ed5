// Stand-in for the vendor control library (not its code): the settings of an explorer bar group.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarGroupSettings
	{
		private readonly GroupAppearances appearancesLarge = new GroupAppearances();

		public GroupAppearances AppearancesLarge
		{
			get { return this.appearancesLarge; }
		}

		public GroupAppearances AppearancesSmall { get; } = new GroupAppearances();

		public GroupStyle Style { get; set; }
		public UIElementButtonStyle HeaderButtonStyle { get; set; }
		public int ContainerHeight { get; set; }
		public DefaultableBoolean AllowDrag { get; set; }
		public DefaultableBoolean AllowEdit { get; set; }
		public DefaultableBoolean AllowItemDrop { get; set; }
		public ItemSortType ItemSort { get; set; }
		public DefaultableBoolean ShowExpansionIndicator { get; set; }
		public DefaultableBoolean HeaderVisible { get; set; }
		public UIElementBorderStyle BorderStyleItemArea { get; set; }
		public ItemAreaInnerMargins ItemAreaInnerMargins { get; } = new ItemAreaInnerMargins();
		public ItemAreaOuterMargins ItemAreaOuterMargins { get; } = new ItemAreaOuterMargins();
	}
}
