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

		/// <summary>The ribbon's application menu button, while the ribbon shows (set by the ribbon's view).</summary>
		internal System.Windows.Forms.ToolStripDropDownButton Button { get; set; }

		/// <summary>Shows the menu as the ribbon's application menu button drops it down (see RibbonView); where no ribbon shows, only raises BeforeApplicationMenu2010Displayed.</summary>
		public void DropDown()
		{
			if (this.Button != null && !this.Button.IsDisposed && this.Button.Owner != null && this.Button.Owner.Visible)
				this.Button.ShowDropDown();
			else
				this.OnDisplaying();
		}

		/// <summary>Raises the manager's BeforeApplicationMenu2010Displayed and keeps the content tool it picks.</summary>
		internal void OnDisplaying()
		{
			BeforeApplicationMenu2010DisplayedEventArgs e = new BeforeApplicationMenu2010DisplayedEventArgs();
			if (this.Manager != null)
				this.Manager.OnBeforeApplicationMenu2010Displayed(e);
			this.ActiveContentTool = e.ActiveContentTool;
		}

		/// <summary>Opens the active content tool's item of the shown menu beside it: a popup menu's tools, or a popup control container's control (the content area).</summary>
		internal void ShowContent(System.Windows.Forms.ToolStripDropDownMenu menu)
		{
			if (this.ActiveContentTool == null)
				return;
			foreach (System.Windows.Forms.ToolStripItem each in menu.Items)
			{
				System.Windows.Forms.ToolStripMenuItem item = each as System.Windows.Forms.ToolStripMenuItem;
				ToolBase tool = item != null ? item.Tag as ToolBase : null;
				if (tool == null || tool.Key != this.ActiveContentTool.Key)
					continue;
				PopupControlContainerTool container = tool as PopupControlContainerTool;
				System.Windows.Forms.Control control = container == null ? null : container.Control ?? (this.Manager != null ? this.Manager.FindControl(container.ControlName) : null);
				if (control != null)
				{
					item.DropDownItems.Clear();
					control.Visible = true;
					item.DropDownItems.Add(new System.Windows.Forms.ToolStripControlHost(control));
				}
				// The content area in the colour of its appearance.
				if (!this.ContentArea.Settings.Appearance.BackColor.IsEmpty)
					item.DropDown.BackColor = this.ContentArea.Settings.Appearance.BackColor;
				item.ShowDropDown();
				return;
			}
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
