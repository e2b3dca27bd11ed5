// Stand-in for the vendor control library (not its code): the settings of an explorer bar group (where they are the bar's own GroupSettings, a change of their style, expansion indicator or margins lays the bar out again).
namespace Infragistics.Win.UltraWinExplorerBar
{
	/// <summary>A property grid opens the settings, a group's own Settings as well as the bar's GroupSettings, so each can be set.</summary>
	[System.ComponentModel.TypeConverter(typeof(System.ComponentModel.ExpandableObjectConverter))]
	public class UltraExplorerBarGroupSettings
	{
		private readonly GroupAppearances appearancesLarge = new GroupAppearances();

		public GroupAppearances AppearancesLarge
		{
			get { return this.appearancesLarge; }
		}

		public GroupAppearances AppearancesSmall { get; } = new GroupAppearances();

		private GroupStyle style;

		/// <summary>What the group shows (its items' looks, or its container); a change lays the bar out again.</summary>
		public GroupStyle Style
		{
			get { return this.style; }
			set { this.style = value; this.OnChanged(); }
		}

		public UIElementButtonStyle HeaderButtonStyle { get; set; }
		public int ContainerHeight { get; set; }
		public DefaultableBoolean AllowDrag { get; set; }
		public DefaultableBoolean AllowEdit { get; set; }
		public DefaultableBoolean AllowItemDrop { get; set; }
		public ItemSortType ItemSort { get; set; }
		private DefaultableBoolean showExpansionIndicator;

		/// <summary>Whether the headers show an expansion indicator (Default: they do); a change draws the bar again.</summary>
		public DefaultableBoolean ShowExpansionIndicator
		{
			get { return this.showExpansionIndicator; }
			set { this.showExpansionIndicator = value; this.OnChanged(); }
		}

		public DefaultableBoolean HeaderVisible { get; set; }
		public UIElementBorderStyle BorderStyleItemArea { get; set; }
		public ItemAreaInnerMargins ItemAreaInnerMargins { get; } = new ItemAreaInnerMargins();
		public ItemAreaOuterMargins ItemAreaOuterMargins { get; } = new ItemAreaOuterMargins();

		/// <summary>Called when a setting the bar lays out or draws by changes (the bar's own settings tell it).</summary>
		internal System.Action Changed;

		private void OnChanged()
		{
			if (this.Changed != null)
				this.Changed();
		}
	}
}
