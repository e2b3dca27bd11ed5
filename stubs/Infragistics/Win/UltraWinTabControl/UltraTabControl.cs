// Stand-in for the vendor control library (not its code): a tab control; the selected tab's page fills the area below a row of tab captions.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTabControl : UltraTabControlBase, ISupportInitialize
	{
		public Infragistics.Win.UltraWinTabs.TabLayoutStyle TabLayoutStyle { get; set; }
		public Infragistics.Win.IUIElementDrawFilter DrawFilter { get; set; }
		public event ActiveTabChangedEventHandler ActiveTabChanged;
		public event SelectedTabChangedEventHandler SelectedTabChanged;

		/// <summary>Raised before another tab is selected; a handler can cancel the change.</summary>
		public event SelectedTabChangingEventHandler SelectedTabChanging;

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
		public UltraTabControlStyle Style { get; set; }
		public TabPageMargins TabPageMargins { get; } = new TabPageMargins();
		public ViewStyle ViewStyle { get; set; }
		public DefaultableBoolean ShowTabListButton { get; set; }
		public Infragistics.Win.UltraWinTabs.ScrollButtonTypes ScrollButtonTypes { get; set; }
		public Infragistics.Win.UltraWinTabs.TabCloseButtonLocation CloseButtonLocation { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		public DefaultableInteger SpaceBeforeTabs { get; set; }
		public Infragistics.Win.UltraWinTabs.TextOrientation TextOrientation { get; set; }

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

		internal void OnTabsChanged()
		{
			if (this.selectedTab == null && this.Tabs.Count > 0)
				this.SelectedTab = this.Tabs[0];
			else
				this.ShowSelectedPage();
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
					tab.TabPage.Bounds = new Rectangle(1, HeaderHeight + 1, Math.Max(0, this.Width - 2), Math.Max(0, this.Height - HeaderHeight - 2));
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

		private Rectangle GetTabRectangle(int index)
		{
			int x = 0;
			for (int i = 0; ; i++)
			{
				int width = TextRenderer.MeasureText(this.Tabs[i].Text ?? string.Empty, this.Font).Width + 20;
				if (i == index)
					return new Rectangle(x, 0, width, HeaderHeight);
				x += width;
			}
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			this.ShowSelectedPage();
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
		}

		public void EndInit()
		{
			this.ShowSelectedPage();
		}
		public int TabsPerRow { get; set; }
		public int MaxVisibleTabRows { get; set; }
		public DefaultableInteger InterRowSpacing { get; set; }
	}
}
