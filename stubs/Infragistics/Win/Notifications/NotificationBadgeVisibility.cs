// Stand-in for the vendor control library (not its code): whether notification badges show.
namespace Infragistics.Win.Notifications
{
	public enum NotificationBadgeVisibility
	{
		Default,
		Show,
		DoNotShow
	}
}
