// Stand-in for the vendor control library (not its code): the ribbon's full-window application menu with its navigation menu.
using Infragistics.Win.UIAutomation;

namespace Infragistics.Win.UltraWinToolbars
{
	public class ApplicationMenu2010
	{
		public ApplicationMenu2010()
		{
			this.NavigationMenu = new NavigationMenu(this);
		}

		public NavigationMenu NavigationMenu { get; private set; }
		public Infragistics.Win.Notifications.NotificationBadgeSettings NotificationBadgeSettings { get; } = new Infragistics.Win.Notifications.NotificationBadgeSettings();
		public ApplicationMenu2010DisplayStyle DisplayStyle { get; set; }

		internal ApplicationMenu2010DisplayStyle DisplayStyleResolved
		{
			get { return this.DisplayStyle; }
		}

		internal MenuAgentBase MenuAgent { get; } = new MenuAgentBase();

		/// <summary>The back-stage menu's agent (none in the stand-in).</summary>
		internal IProvideUIAutomation BackStageMenuAgent
		{
			get { return null; }
		}
	}
}
