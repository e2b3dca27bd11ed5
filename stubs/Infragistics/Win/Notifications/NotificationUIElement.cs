// Stand-in for the vendor control library (not its code): the element that draws a notification badge.
namespace Infragistics.Win.Notifications
{
	public class NotificationUIElement : UIElement
	{
		private NotificationUIElement(UIElement parent)
			: base(parent)
		{
		}

		/// <summary>Adds a badge element to the parent element when the settings show one (the stand-in draws no badges, so it adds none).</summary>
		public static void AddNotificationUIElementIfPossible(UIElement parent, NotificationBadgeSettingsResolved settings)
		{
		}
	}
}
