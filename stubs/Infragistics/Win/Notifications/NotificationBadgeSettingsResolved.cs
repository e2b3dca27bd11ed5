// Stand-in for the vendor control library (not its code): the resolved notification badge settings of an object that shows a badge.
namespace Infragistics.Win.Notifications
{
	public class NotificationBadgeSettingsResolved
	{
		protected NotificationBadgeSettingsResolved(object provider)
		{
			this.Provider = provider;
		}

		/// <summary>The object the badge is shown on.</summary>
		public object Provider { get; private set; }

		/// <summary>Keeps what is set (Image until then).</summary>
		public virtual DisplayArea DefaultPreferredDisplayArea { get; set; }
	}
}
