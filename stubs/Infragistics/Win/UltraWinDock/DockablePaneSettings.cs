// Stand-in for the vendor control library (not its code): the settings of a dockable pane (what its caption allows, its tab's look, its border).
namespace Infragistics.Win.UltraWinDock
{
	public class DockablePaneSettings
	{
		private Appearance tabAppearance;

		public DefaultableBoolean AllowClose { get; set; }
		public DefaultableBoolean AllowDragging { get; set; }
		public DefaultableBoolean AllowPin { get; set; }
		public DefaultableBoolean AllowFloating { get; set; }
		public PaneDoubleClickAction DoubleClickAction { get; set; }
		public Appearance CaptionAppearance { get; set; }
		public Appearance Appearance { get; set; }

		public Appearance TabAppearance
		{
			get { return this.tabAppearance ?? (this.tabAppearance = new Appearance()); }
			set { this.tabAppearance = value; }
		}

		/// <summary>Set through the dock manager's DefaultPaneSettings it raises the manager's PropertyChanged.</summary>
		public UIElementBorderStyle BorderStylePane
		{
			get { return this.borderStylePane; }
			set
			{
				if (this.borderStylePane == value)
					return;
				this.borderStylePane = value;
				if (this.Changed != null)
					this.Changed(this, PropertyIds.BorderStylePane);
			}
		}

		private UIElementBorderStyle borderStylePane;

		/// <summary>Told of a change of a setting (the manager passes it on).</summary>
		internal System.Action<object, PropertyIds> Changed { get; set; }
	}
}
