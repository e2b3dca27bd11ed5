// Stand-in for the vendor control library (not its code): how notification badges look and where they show; keeps what is set.
namespace Infragistics.Win.Notifications
{
	public class NotificationBadgeSettings
	{
		public NotificationBadgeVisibility Visibility { get; set; }
		public DefaultableBoolean DisplayShadow { get; set; }
		public DisplayArea PreferredDisplayArea { get; set; }
		public DisplayPosition PreferredDisplayPosition { get; set; }
		public UIElementBorderStyle BorderStyle { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
	}
}
