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

		private Appearance headerAppearance;

		/// <summary>The appearance of the menu's header, made on first use.</summary>
		public Appearance HeaderAppearance
		{
			get { return this.headerAppearance ?? (this.headerAppearance = new Appearance()); }
			set { this.headerAppearance = value; }
		}

		/// <summary>The area right of the navigation menu that shows the active tool's content.</summary>
		public ApplicationMenu2010ContentArea ContentArea { get; } = new ApplicationMenu2010ContentArea();

		/// <summary>The manager whose ribbon holds the menu.</summary>
		internal UltraToolbarsManager Manager { get; set; }

		/// <summary>The tool whose content the menu showed last (set by the BeforeApplicationMenu2010Displayed handler).</summary>
		public PopupToolBase ActiveContentTool { get; private set; }

		/// <summary>Shows the menu: raises the manager's BeforeApplicationMenu2010Displayed and keeps the content tool it picks (the stand-in draws no menu).</summary>
		public void DropDown()
		{
			BeforeApplicationMenu2010DisplayedEventArgs e = new BeforeApplicationMenu2010DisplayedEventArgs();
			if (this.Manager != null)
				this.Manager.OnBeforeApplicationMenu2010Displayed(e);
			this.ActiveContentTool = e.ActiveContentTool;
		}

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
