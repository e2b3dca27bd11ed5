// Stand-in for the vendor control library (not its code): the settings of the items of an Office navigation bar (the bar's ItemSettings, or one item's own Settings).
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class NavBarItemSettings
	{
		public NavBarItemAppearances ItemAppearances { get; } = new NavBarItemAppearances();
		public Infragistics.Win.DefaultableBoolean DisplayPeekOnHover { get; set; }
		private ItemDisplayStyle displayStyle;

		/// <summary>What the items show (text, image or both); a change draws the owning bar again.</summary>
		public ItemDisplayStyle DisplayStyle
		{
			get { return this.displayStyle; }
			set
			{
				this.displayStyle = value;
				if (this.Owner != null)
					this.Owner.Invalidate();
			}
		}

		/// <summary>The bar the settings belong to.</summary>
		internal System.Windows.Forms.Control Owner { get; set; }
		public Infragistics.Win.Peek.PeekLocation PeekPreferredLocation { get; set; }
		public Infragistics.Win.Appearance PeekCaptionAppearance { get; set; } = new Infragistics.Win.Appearance();
		public Infragistics.Win.Peek.PeekCaptionButtonsCollection PeekCaptionButtonsLeft { get; } = new Infragistics.Win.Peek.PeekCaptionButtonsCollection();
		public Infragistics.Win.Peek.PeekCaptionButtonsCollection PeekCaptionButtonsRight { get; } = new Infragistics.Win.Peek.PeekCaptionButtonsCollection();
	}
}
