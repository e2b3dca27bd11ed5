// Stand-in for the vendor control library (not its code): the settings of the items of an Office navigation bar (the bar's ItemSettings, or one item's own Settings).
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class NavBarItemSettings
	{
		public NavBarItemAppearances ItemAppearances { get; } = new NavBarItemAppearances();
		public Infragistics.Win.DefaultableBoolean DisplayPeekOnHover { get; set; }
		public ItemDisplayStyle DisplayStyle { get; set; }
		public Infragistics.Win.Peek.PeekLocation PeekPreferredLocation { get; set; }
		public Infragistics.Win.Appearance PeekCaptionAppearance { get; set; } = new Infragistics.Win.Appearance();
		public Infragistics.Win.Peek.PeekCaptionButtonsCollection PeekCaptionButtonsLeft { get; } = new Infragistics.Win.Peek.PeekCaptionButtonsCollection();
		public Infragistics.Win.Peek.PeekCaptionButtonsCollection PeekCaptionButtonsRight { get; } = new Infragistics.Win.Peek.PeekCaptionButtonsCollection();
	}
}
