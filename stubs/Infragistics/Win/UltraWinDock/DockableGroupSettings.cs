// Stand-in for the vendor control library (not its code): the settings of a group of panes (its tabs and what its close and pin buttons act on).
namespace Infragistics.Win.UltraWinDock
{
	public class DockableGroupSettings
	{
		private UltraWinTabs.TabSizing tabSizing;
		private UltraWinTabs.TabStyle tabStyle;
		private CloseButtonBehavior closeButtonBehavior;
		private PinButtonBehavior pinButtonBehavior;

		public UltraWinTabs.TabSizing TabSizing
		{
			get { return this.tabSizing; }
			set { if (this.tabSizing != value) { this.tabSizing = value; this.OnChanged(PropertyIds.TabSizing); } }
		}

		public UltraWinTabs.TabStyle TabStyle
		{
			get { return this.tabStyle; }
			set { if (this.tabStyle != value) { this.tabStyle = value; this.OnChanged(PropertyIds.TabStyle); } }
		}

		public CloseButtonBehavior CloseButtonBehavior
		{
			get { return this.closeButtonBehavior; }
			set { if (this.closeButtonBehavior != value) { this.closeButtonBehavior = value; this.OnChanged(PropertyIds.CloseButtonBehavior); } }
		}

		public PinButtonBehavior PinButtonBehavior
		{
			get { return this.pinButtonBehavior; }
			set { if (this.pinButtonBehavior != value) { this.pinButtonBehavior = value; this.OnChanged(PropertyIds.PinButtonBehavior); } }
		}

		/// <summary>Told of a change of a setting (the manager passes it on).</summary>
		internal System.Action<object, PropertyIds> Changed { get; set; }

		private void OnChanged(PropertyIds id)
		{
			if (this.Changed != null)
				this.Changed(this, id);
		}
	}
}
