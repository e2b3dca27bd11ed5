// Stand-in for the vendor control library (not its code): the settings of a tabbed MDI manager's tabs: keeps what is set, and a change raises SubObjectPropChanged.
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabSettings : SubObjectBase
	{
		private MdiTabDragStyle allowDrag;

		public MdiTabDragStyle AllowDrag
		{
			get { return this.allowDrag; }
			set { this.allowDrag = value; this.NotifyPropChange(TabbedMdiPropertyIds.AllowDrag); }
		}
		private DefaultableBoolean displayFormIcon;

		public DefaultableBoolean DisplayFormIcon
		{
			get { return this.displayFormIcon; }
			set { this.displayFormIcon = value; this.NotifyPropChange(TabbedMdiPropertyIds.DisplayFormIcon); }
		}
		private MdiTabCloseAction tabCloseAction;

		public MdiTabCloseAction TabCloseAction
		{
			get { return this.tabCloseAction; }
			set { this.tabCloseAction = value; this.NotifyPropChange(TabbedMdiPropertyIds.TabCloseAction); }
		}
		private Infragistics.Win.UltraWinTabs.TabCloseButtonAlignment closeButtonAlignment;

		public Infragistics.Win.UltraWinTabs.TabCloseButtonAlignment CloseButtonAlignment
		{
			get { return this.closeButtonAlignment; }
			set { this.closeButtonAlignment = value; this.NotifyPropChange(TabbedMdiPropertyIds.CloseButtonAlignment); }
		}
		private Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility closeButtonVisibility;

		public Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility CloseButtonVisibility
		{
			get { return this.closeButtonVisibility; }
			set { this.closeButtonVisibility = value; this.NotifyPropChange(TabbedMdiPropertyIds.CloseButtonVisibility); }
		}
		private DefaultableBoolean allowClose;

		public DefaultableBoolean AllowClose
		{
			get { return this.allowClose; }
			set { this.allowClose = value; this.NotifyPropChange(TabbedMdiPropertyIds.AllowClose); }
		}
		private DefaultableBoolean hotTrack;

		public DefaultableBoolean HotTrack
		{
			get { return this.hotTrack; }
			set { this.hotTrack = value; this.NotifyPropChange(TabbedMdiPropertyIds.HotTrack); }
		}
		private int tabWidth;

		public int TabWidth
		{
			get { return this.tabWidth; }
			set { this.tabWidth = value; this.NotifyPropChange(TabbedMdiPropertyIds.TabWidth); }
		}

		public Appearance ActiveTabAppearance { get; } = new Appearance();

		public Appearance SelectedTabAppearance { get; } = new Appearance();

		public Appearance HotTrackTabAppearance { get; } = new Appearance();

		public Appearance TabAppearance { get; } = new Appearance();

		/// <summary>Sets each setting back to its default and clears the appearances (the manager's Reset).</summary>
		internal void Reset()
		{
			this.AllowDrag = default(MdiTabDragStyle);
			this.DisplayFormIcon = default(DefaultableBoolean);
			this.TabCloseAction = default(MdiTabCloseAction);
			this.CloseButtonAlignment = default(Infragistics.Win.UltraWinTabs.TabCloseButtonAlignment);
			this.CloseButtonVisibility = default(Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility);
			this.AllowClose = default(DefaultableBoolean);
			this.HotTrack = default(DefaultableBoolean);
			this.TabWidth = default(int);
			this.ActiveTabAppearance.Reset();
			this.SelectedTabAppearance.Reset();
			this.HotTrackTabAppearance.Reset();
			this.TabAppearance.Reset();
		}
	}
}
