// Stand-in for the vendor control library (not its code): a tab control; the selected tab's page fills the area below a row of tab captions.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTabControl : UltraTabControlBase, ISupportInitialize
	{
		public System.Drawing.Size ImageSize { get; set; }
		public System.Drawing.Color BackColorInternal { get; set; }
		public Infragistics.Win.UltraWinTabs.TabLayoutStyle TabLayoutStyle { get; set; }
		public Infragistics.Win.IUIElementDrawFilter DrawFilter { get; set; }
		public System.Drawing.Size TabSize { get; set; }
		public DefaultableBoolean UseHotTracking { get; set; }
		public Appearance TabHeaderAreaAppearance { get; set; } = new Appearance();
		public Appearance HotTrackAppearance { get; set; } = new Appearance();
		public Appearance HotTrackCloseButtonAppearance { get; set; } = new Appearance();
		public event ActiveTabChangedEventHandler ActiveTabChanged;
		public event SelectedTabChangedEventHandler SelectedTabChanged;

		/// <summary>Raised before another tab is selected; a handler can cancel the change.</summary>
		public event SelectedTabChangingEventHandler SelectedTabChanging;

		/// <summary>Raised before another tab becomes active (the stand-in's active tab is the selected one); a handler can cancel the change.</summary>
		public event ActiveTabChangingEventHandler ActiveTabChanging;
		public event PerformingActionEventHandler PerformingAction;
		public event PerformedActionEventHandler PerformedAction;
		public event TabMovingEventHandler TabMoving;
		public event TabMovedEventHandler TabMoved;
		public event TabScrollingEventHandler TabScrolling;
		public event TabScrolledEventHandler TabScrolled;

		/// <summary>Raised when the selected tab's page changes size with the control.</summary>
		public event TabPageResizedEventHandler TabPageResized;

		private const int HeaderHeight = 22;
		private UltraTab selectedTab;

		public UltraTabControl()
		{
			this.Tabs = new UltraTabsCollection(this);
			this.SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
		}

		public override UltraTabsCollection Tabs { get; }
		public UltraTabSharedControlsPage SharedControlsPage { get; set; }
		public UIElementButtonStyle TabButtonStyle { get; set; }

		/// <summary>The controls shown for every tab (they sit on the shared controls page).</summary>
		public SharedControlsCollection SharedControls { get; } = new SharedControlsCollection();
		public Appearance SelectedTabAppearance { get; set; } = new Appearance();
		public Appearance ClientAreaAppearance { get; set; } = new Appearance();
		/// <summary>The name of the style set of the loaded style library the control takes its look from.</summary>
		public string StyleSetName { get; set; }
		public UltraTabControlStyle Style { get; set; }
		public TabPageMargins TabPageMargins { get; } = new TabPageMargins();
		public ViewStyle ViewStyle { get; set; }
		public DefaultableBoolean ShowTabListButton { get; set; }
		public Infragistics.Win.UltraWinTabs.ScrollButtonTypes ScrollButtonTypes { get; set; }
		public Infragistics.Win.UltraWinTabs.TabCloseButtonLocation CloseButtonLocation { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		public DefaultableInteger SpaceBeforeTabs { get; set; }
		public Infragistics.Win.UltraWinTabs.TextOrientation TextOrientation { get; set; }

		// Settings of the tab area and its buttons (the stand-in keeps what is set; it draws one row of captions).
		public bool AllowTabMoving { get; set; }
		public DefaultableInteger InterTabSpacing { get; set; }
		public Infragistics.Win.UltraWinTabs.ScrollArrowStyle ScrollArrowStyle { get; set; }
		public UIElementButtonStyle ScrollButtonStyle { get; set; }
		public Infragistics.Win.UltraWinTabs.TabCloseButtonAlignment TabCloseButtonAlignment { get; set; }
		public Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility TabCloseButtonVisibility { get; set; }
		public int MinTabWidth { get; set; }
		public int MaxTabWidth { get; set; }
		public NavigationStyle NavigationStyle { get; set; }
		public Infragistics.Win.UltraWinTabs.MultiRowSelectionStyle MultiRowSelectionStyle { get; set; }
		public Appearance ActiveTabAppearance { get; set; } = new Appearance();
		public Appearance CloseButtonAppearance { get; set; } = new Appearance();
		public Appearance PressedCloseButtonAppearance { get; set; } = new Appearance();
		public Appearance ScrollButtonAppearance { get; set; } = new Appearance();
		public Appearance ScrollTrackAppearance { get; set; } = new Appearance();
		public Appearance TabListButtonAppearance { get; set; } = new Appearance();

		/// <summary>Whether the control draws with the system's themes (the stand-in's setting: UseOsThemes not False).</summary>
		public bool UseOsThemesResolved
		{
			get { return this.UseOsThemes != DefaultableBoolean.False; }
		}

		/// <summary>Whether the tab layout style puts the tabs in more than one row.</summary>
		public bool IsMultiRow
		{
			get
			{
				return this.TabLayoutStyle == Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
					|| this.TabLayoutStyle == Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowTabsPerRow
					|| this.TabLayoutStyle == Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowFixed
					|| this.TabLayoutStyle == Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowSizeToFit;
			}
		}

		public override UltraTabControlStyle StyleResolved
		{
			get { return this.Style; }
		}

		/// <summary>The stand-in's active tab is its selected tab (setting it raises ActiveTabChanged).</summary>
		public UltraTab ActiveTab
		{
			get { return this.SelectedTab; }
			set { this.SelectedTab = value; }
		}

		public override UltraTab SelectedTab
		{
			get { return this.selectedTab; }
			set
			{
				if (this.selectedTab == value)
					return;
				if (this.ActiveTabChanging != null)
				{
					ActiveTabChangingEventArgs activeChanging = new ActiveTabChangingEventArgs(value);
					this.ActiveTabChanging(this, activeChanging);
					if (activeChanging.Cancel)
						return;
				}
				if (this.SelectedTabChanging != null)
				{
					SelectedTabChangingEventArgs changing = new SelectedTabChangingEventArgs(value);
					this.SelectedTabChanging(this, changing);
					if (changing.Cancel)
						return;
				}
				UltraTab previous = this.selectedTab;
				this.selectedTab = value;
				this.ShowSelectedPage();
				this.Invalidate();
				if (this.ActiveTabChanged != null)
					this.ActiveTabChanged(this, new ActiveTabChangedEventArgs { Tab = value });
				if (this.SelectedTabChanged != null)
					this.SelectedTabChanged(this, new SelectedTabChangedEventArgs { Tab = value, PreviousSelectedTab = previous });
			}
		}

		/// <summary>Set between BeginInit and EndInit (the designer's setup).</summary>
		private bool initializing;

		internal void OnTabsChanged()
		{
			// During the designer's setup, and before the control is created (tabs added in code while the
			// form is built), the first tab is taken as the selected one without events.
			if (this.selectedTab == null && this.Tabs.Count > 0 && (this.initializing || !this.IsHandleCreated))
				this.selectedTab = this.Tabs[0];
			if (this.selectedTab == null && this.Tabs.Count > 0)
				this.SelectedTab = this.Tabs[0];
			else
				this.ShowSelectedPage();
			this.Invalidate();
		}

		internal void OnTabsCleared()
		{
			this.selectedTab = null;
			this.Invalidate();
		}

		private void ShowSelectedPage()
		{
			foreach (UltraTab tab in this.Tabs)
			{
				if (tab.TabPage == null)
					continue;
				bool selected = tab == this.selectedTab;
				if (selected)
				{
					tab.TabPage.Bounds = new Rectangle(1, this.TabRowsHeight + 1, Math.Max(0, this.Width - 2), Math.Max(0, this.Height - this.TabRowsHeight - 2));
					tab.TabPage.BringToFront();
					// The shared controls show on whichever page is selected.
					foreach (Control shared in this.SharedControls)
					{
						// A shared control the tab excludes waits on the (hidden) shared controls page.
						if (tab.ExcludedSharedControls.Contains(shared))
						{
							if (this.SharedControlsPage != null && shared.Parent != this.SharedControlsPage)
								this.SharedControlsPage.Controls.Add(shared);
							continue;
						}
						if (shared.Parent != tab.TabPage)
							tab.TabPage.Controls.Add(shared);
					}
					// An empty shared controls page is hidden too, so that it does not cover the tab row.
					if (this.SharedControlsPage != null && (this.SharedControls.Count > 0 || this.SharedControlsPage.Controls.Count == 0))
						this.SharedControlsPage.Visible = false;
				}
				tab.TabPage.Visible = selected;
			}
		}

		/// <summary>The tab's caption bounds: one row, or with a multi-row layout style rows of TabsPerRow tabs (MultiRowTabsPerRow) or as many as fit.</summary>
		private Rectangle GetTabRectangle(int index)
		{
			int x = 0, y = 0;
			bool perRow = this.TabLayoutStyle == Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowTabsPerRow && this.TabsPerRow > 0;
			for (int i = 0; ; i++)
			{
				int width = perRow ? Math.Max(1, this.Width / this.TabsPerRow) : TextRenderer.MeasureText(this.Tabs[i].Text ?? string.Empty, this.Font).Width + 20;
				if (this.IsMultiRow && i > 0 && (perRow ? i % this.TabsPerRow == 0 : x + width > this.Width))
				{
					x = 0;
					y += HeaderHeight;
				}
				if (i == index)
					return new Rectangle(x, y, width, HeaderHeight);
				x += width;
			}
		}

		/// <summary>The height of the tab caption rows above the page.</summary>
		private int TabRowsHeight
		{
			get { return this.IsMultiRow && this.Tabs.Count > 0 ? this.GetTabRectangle(this.Tabs.Count - 1).Bottom : HeaderHeight; }
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			this.ShowSelectedPage();
			if (this.TabPageResized != null && this.selectedTab != null && this.selectedTab.TabPage != null)
				this.TabPageResized(this, new TabPageResizedEventArgs(this.selectedTab.TabPage));
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			for (int i = 0; i < this.Tabs.Count; i++)
			{
				Rectangle bounds = this.GetTabRectangle(i);
				bool selected = this.Tabs[i] == this.selectedTab;
				e.Graphics.FillRectangle(selected ? SystemBrushes.Window : SystemBrushes.Control, bounds);
				e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
				TextRenderer.DrawText(e.Graphics, this.Tabs[i].Text, this.Font, bounds, this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
			}
			Rectangle newTabButton = this.NewTabButtonRectangle;
			if (!newTabButton.IsEmpty)
			{
				e.Graphics.DrawRectangle(SystemPens.ControlDark, newTabButton.X, newTabButton.Y, newTabButton.Width - 1, newTabButton.Height - 1);
				TextRenderer.DrawText(e.Graphics, "+", this.Font, newTabButton, this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
			}
		}

		public event AfterNewTabButtonClickedEventHandler AfterNewTabButtonClicked;
		public Infragistics.Win.UltraWinTabs.NewTabButtonLocation NewTabButtonLocation { get; set; }
		public bool AllowTabClosing { get; set; }
		public Infragistics.Win.UltraWinTabs.TabScrollButtons ScrollButtons { get; set; }
		public int ScrollTrackExtent { get; set; }
		public DefaultableBoolean ShowPartialTabs { get; set; }

		/// <summary>The new tab button, after the last tab, where the location shows one (else empty).</summary>
		private Rectangle NewTabButtonRectangle
		{
			get
			{
				if (this.NewTabButtonLocation == Infragistics.Win.UltraWinTabs.NewTabButtonLocation.Default || this.NewTabButtonLocation == Infragistics.Win.UltraWinTabs.NewTabButtonLocation.Hidden)
					return Rectangle.Empty;
				int x = this.Tabs.Count == 0 ? 0 : this.GetTabRectangle(this.Tabs.Count - 1).Right;
				return new Rectangle(x + 2, 0, HeaderHeight, HeaderHeight);
			}
		}

		/// <summary>What a click on the new tab button does: adds a tab, selects it and raises AfterNewTabButtonClicked.</summary>
		internal void OnNewTabButtonClick()
		{
			UltraTab tab = this.Tabs.Add(null, string.Empty);
			this.SelectedTab = tab;
			if (this.AfterNewTabButtonClicked != null)
				this.AfterNewTabButtonClicked(this, new TabEventArgs(tab));
			this.Invalidate();
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			if (this.NewTabButtonRectangle.Contains(e.Location))
				this.OnNewTabButtonClick();
			for (int i = 0; i < this.Tabs.Count; i++)
			{
				if (this.GetTabRectangle(i).Contains(e.Location))
					this.SelectedTab = this.Tabs[i];
			}
		}

		public void BeginInit()
		{
			this.initializing = true;
		}

		public void EndInit()
		{
			this.initializing = false;
			this.ShowSelectedPage();
		}
		/// <summary>Batches changes until EndUpdate (the stand-in lays out at once, so nothing is held).</summary>
		public void BeginUpdate()
		{
		}

		public void EndUpdate()
		{
			this.ShowSelectedPage();
		}

		public int TabsPerRow { get; set; }
		public int MaxVisibleTabRows { get; set; }
		public DefaultableInteger InterRowSpacing { get; set; }
		public System.Drawing.Size TabPadding { get; set; }
	}
}
