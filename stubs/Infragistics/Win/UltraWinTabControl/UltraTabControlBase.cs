// Stand-in for the vendor control library (not its code): the base of the tab controls (the tab control and the tab strip): a row of tab captions with its buttons, and the selected tab's page in the area beside it; orientation, header area and note-page ear images (kept as set).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinTabControl
{
	public abstract partial class UltraTabControlBase : UltraControlBase, ISupportInitialize
	{
		public System.Drawing.Size ImageSize { get; set; }
		public System.Drawing.Color BackColorInternal { get; set; }
		private Infragistics.Win.UltraWinTabs.TabLayoutStyle tabLayoutStyleValue;
		public Infragistics.Win.UltraWinTabs.TabLayoutStyle TabLayoutStyle
		{
			get { return this.tabLayoutStyleValue; }
			set
			{
				this.tabLayoutStyleValue = value;
				this.OnHeaderChanged();
			}
		}
		public Infragistics.Win.IUIElementDrawFilter DrawFilter { get; set; }
		private System.Drawing.Size tabSizeValue;

		/// <summary>The tabs' height (where set), and their width under a fixed tab layout style; for side tabs the width of their column and each tab's height.</summary>
		public System.Drawing.Size TabSize
		{
			get { return this.tabSizeValue; }
			set
			{
				this.tabSizeValue = value;
				this.OnHeaderChanged();
			}
		}
		public DefaultableBoolean UseHotTracking { get; set; }
		public Appearance TabHeaderAreaAppearance { get; set; } = new Appearance();
		public Appearance HotTrackAppearance { get; set; } = new Appearance();
		public Appearance HotTrackCloseButtonAppearance { get; set; } = new Appearance();
		public event ActiveTabChangedEventHandler ActiveTabChanged;
		public event SelectedTabChangedEventHandler SelectedTabChanged;

		/// <summary>Raised before another tab is selected; a handler can cancel the change.</summary>
		public event SelectedTabChangingEventHandler SelectedTabChanging;

		/// <summary>Raised before another tab becomes active (by selecting it, or by the keys where they only activate); a handler can cancel the change.</summary>
		public event ActiveTabChangingEventHandler ActiveTabChanging;
		public event PerformingActionEventHandler PerformingAction;
		public event PerformedActionEventHandler PerformedAction;
		public event TabMovingEventHandler TabMoving;
		public event TabMovedEventHandler TabMoved;
		public event TabScrollingEventHandler TabScrolling;
		public event TabScrolledEventHandler TabScrolled;

		/// <summary>Raised when the selected tab's page changes size with the control.</summary>
		public event TabPageResizedEventHandler TabPageResized;

		/// <summary>The height of a tab (across the column for side tabs): TabSize's height where set, else a caption's.</summary>
		private int HeaderHeight
		{
			get { return this.TabSize.Height > 0 ? this.TabSize.Height : this.CaptionHeight; }
		}

		/// <summary>The height of a caption (half as high again under touch metrics) and the padding above and below.</summary>
		private int CaptionHeight
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 22) + 2 * Math.Max(0, this.TabPadding.Height); }
		}

		/// <summary>Whether a fixed tab layout style makes each tab TabSize's width long along its row.</summary>
		private bool FixedTabLength
		{
			get { return this.TabSize.Width > 0 && (this.TabLayoutStyle == Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixed || this.TabLayoutStyle == Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowFixed); }
		}
		private UltraTab selectedTab;

		protected UltraTabControlBase()
		{
			this.Tabs = new UltraTabsCollection(this);
			this.TabPageMargins.Changed = this.OnHeaderChanged;
			this.SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
		}

		public UltraTabsCollection Tabs { get; }
		public UltraTabSharedControlsPage SharedControlsPage { get; set; }
		public UIElementButtonStyle TabButtonStyle { get; set; }

		/// <summary>The controls shown for every tab (they sit on the shared controls page).</summary>
		public SharedControlsCollection SharedControls { get; } = new SharedControlsCollection();
		public Appearance SelectedTabAppearance { get; set; } = new Appearance();
		public Appearance ClientAreaAppearance { get; set; } = new Appearance();
		/// <summary>The name of the style set of the loaded style library the control takes its look from.</summary>
		public string StyleSetName { get; set; }
		private UltraTabControlStyle styleValue;
		public UltraTabControlStyle Style
		{
			get { return this.styleValue; }
			set
			{
				this.styleValue = value;
				this.OnHeaderChanged();
			}
		}
		public TabPageMargins TabPageMargins { get; } = new TabPageMargins();
		public ViewStyle ViewStyle { get; set; }
		private DefaultableBoolean showTabListButtonValue;
		public DefaultableBoolean ShowTabListButton
		{
			get { return this.showTabListButtonValue; }
			set
			{
				this.showTabListButtonValue = value;
				this.OnHeaderChanged();
			}
		}
		private Infragistics.Win.UltraWinTabs.ScrollButtonTypes scrollButtonTypesValue = Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Default;
		public Infragistics.Win.UltraWinTabs.ScrollButtonTypes ScrollButtonTypes
		{
			get { return this.scrollButtonTypesValue; }
			set
			{
				this.scrollButtonTypesValue = value;
				this.OnHeaderChanged();
			}
		}
		private Infragistics.Win.UltraWinTabs.TabCloseButtonLocation closeButtonLocationValue;
		public Infragistics.Win.UltraWinTabs.TabCloseButtonLocation CloseButtonLocation
		{
			get { return this.closeButtonLocationValue; }
			set
			{
				this.closeButtonLocationValue = value;
				this.OnHeaderChanged();
			}
		}
		public Appearance Appearance { get; set; } = new Appearance();
		public DefaultableInteger SpaceBeforeTabs { get; set; }
		private Infragistics.Win.UltraWinTabs.TextOrientation? textOrientationValue;

		/// <summary>How the captions are written (Horizontal until set); side tabs whose orientation is not set turn their captions to run along the side.</summary>
		public Infragistics.Win.UltraWinTabs.TextOrientation TextOrientation
		{
			get { return this.textOrientationValue ?? Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal; }
			set
			{
				this.textOrientationValue = value;
				this.OnHeaderChanged();
			}
		}

		/// <summary>Whether the captions of the side tabs are turned: each tab is then as long as its caption and the column one tab high wide.</summary>
		private bool CaptionsTurned
		{
			get { return this.TabsAtSide && this.textOrientationValue == null; }
		}

		// Settings of the tab area and its buttons (the stand-in keeps what is set; it draws one row of captions).
		public bool AllowTabMoving { get; set; }
		private DefaultableInteger interTabSpacingValue;
		public DefaultableInteger InterTabSpacing
		{
			get { return this.interTabSpacingValue; }
			set
			{
				this.interTabSpacingValue = value;
				this.OnHeaderChanged();
			}
		}
		public Infragistics.Win.UltraWinTabs.ScrollArrowStyle ScrollArrowStyle { get; set; }
		public UIElementButtonStyle ScrollButtonStyle { get; set; }
		public Infragistics.Win.UltraWinTabs.TabCloseButtonAlignment TabCloseButtonAlignment { get; set; }
		private Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility tabCloseButtonVisibilityValue;
		public Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility TabCloseButtonVisibility
		{
			get { return this.tabCloseButtonVisibilityValue; }
			set
			{
				this.tabCloseButtonVisibilityValue = value;
				this.OnHeaderChanged();
			}
		}
		private int minTabWidthValue;
		public int MinTabWidth
		{
			get { return this.minTabWidthValue; }
			set
			{
				this.minTabWidthValue = value;
				this.OnHeaderChanged();
			}
		}
		private int maxTabWidthValue;
		public int MaxTabWidth
		{
			get { return this.maxTabWidthValue; }
			set
			{
				this.maxTabWidthValue = value;
				this.OnHeaderChanged();
			}
		}
		public NavigationStyle NavigationStyle { get; set; }
		private Infragistics.Win.UltraWinTabs.MultiRowSelectionStyle multiRowSelectionStyleValue;

		/// <summary>Whether selecting a tab brings its row next to the page (MaintainRowOrder: the rows stay in order).</summary>
		public Infragistics.Win.UltraWinTabs.MultiRowSelectionStyle MultiRowSelectionStyle
		{
			get { return this.multiRowSelectionStyleValue; }
			set
			{
				this.multiRowSelectionStyleValue = value;
				this.OnHeaderChanged();
			}
		}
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

		public UltraTabControlStyle StyleResolved
		{
			get { return this.Style; }
		}

		/// <summary>The tab the keyboard is on, drawn with the focus mark: the selected tab, or the tab the keys moved to where
		/// the navigation style only activates (ActiveTabChanging can cancel a change, ActiveTabChanged follows).</summary>
		public UltraTab ActiveTab
		{
			get { return this.activeTab ?? this.selectedTab; }
			set
			{
				if (this.ActiveTab == value || this.ActiveTabChangeCancelled(value))
					return;
				this.activeTab = value;
				this.EnsureTabVisible(value);
				this.Invalidate();
				if (this.ActiveTabChanged != null)
					this.ActiveTabChanged(this, new ActiveTabChangedEventArgs { Tab = value });
			}
		}

		/// <summary>The active tab where it is not the selected one (set while the keys only activate).</summary>
		private UltraTab activeTab;

		/// <summary>Raises ActiveTabChanging for the tab about to become active; true when a handler cancelled the change.</summary>
		private bool ActiveTabChangeCancelled(UltraTab value)
		{
			if (this.ActiveTabChanging == null)
				return false;
			ActiveTabChangingEventArgs activeChanging = new ActiveTabChangingEventArgs(value);
			this.ActiveTabChanging(this, activeChanging);
			return activeChanging.Cancel;
		}

		/// <summary>The selected tab, whose page shows; selecting a tab also makes it the active tab.</summary>
		public UltraTab SelectedTab
		{
			get { return this.selectedTab; }
			set
			{
				if (this.selectedTab == value)
					return;
				bool activates = value != this.ActiveTab;
				if (activates && this.ActiveTabChangeCancelled(value))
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
				this.activeTab = null;
				this.selectedInInit = false;
				this.EnsureTabVisible(value);
				this.ShowSelectedPage();
				this.Invalidate();
				if (activates && this.ActiveTabChanged != null)
					this.ActiveTabChanged(this, new ActiveTabChangedEventArgs { Tab = value });
				if (this.SelectedTabChanged != null)
					this.SelectedTabChanged(this, new SelectedTabChangedEventArgs { Tab = value, PreviousSelectedTab = previous });
			}
		}

		/// <summary>Set between BeginInit and EndInit (the designer's setup).</summary>
		private bool initializing;

		/// <summary>Whether the selected tab was taken silently (designer's setup, or before creation): EndInit or OnHandleCreated raises SelectedTabChanged for it.</summary>
		private bool selectedInInit;

		internal void OnTabsChanged()
		{
			// During the designer's setup, and before the control is created (tabs added in code while the
			// form is built), the first tab is taken as the selected one without events: SelectedTabChanged
			// is raised for it at the setup's end, or once the control is created.
			if (this.selectedTab == null && this.Tabs.Count > 0 && (this.initializing || !this.IsHandleCreated))
			{
				this.selectedTab = this.Tabs[0];
				this.selectedInInit = true;
			}
			if (this.selectedTab == null && this.Tabs.Count > 0)
				this.SelectedTab = this.Tabs[0];
			else
				this.ShowSelectedPage();
			this.Invalidate();
		}

		internal void OnTabsCleared()
		{
			this.selectedTab = this.activeTab = null;
			this.selectedInInit = false;
			this.Invalidate();
		}

		private void ShowSelectedPage()
		{
			foreach (UltraTab tab in this.Tabs)
			{
				if (tab.TabPage == null)
					continue;
				bool selected = tab == this.selectedTab && tab.Visible;
				if (selected)
				{
					tab.TabPage.Bounds = this.PageBounds;
					// The client area's appearance colours the page.
					Color clientBack = this.AppearanceColor(new Appearance[] { this.ClientAreaAppearance }, a => a.BackColor, Color.Empty);
					if (!clientBack.IsEmpty)
						tab.TabPage.BackColor = clientBack;
					tab.TabPage.BringToFront();
					// The shared controls show on whichever page is selected, in the front-to-back order they had (so docking keeps its order).
					foreach (Control shared in this.SharedControls.Cast<Control>().OrderBy(c => c.Parent == null ? 0 : c.Parent.Controls.GetChildIndex(c)).ToList())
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

		// The tab row: the visible tabs (a single row scrolls from its first shown tab; a multi-row layout style wraps
		// them), then at the right end the scroll buttons, the tab list button and the header's close button. NotePage
		// styles show no tab row: a strip over the page holds the selected tab's caption and the folded corners (ears)
		// that turn to the previous and next tab.
		private enum HeaderPart { Tab, New, First, PreviousPage, Previous, Thumb, Next, NextPage, Last, TabList, Close, LeftEar, RightEar }

		private struct HeaderItem
		{
			public HeaderPart Part;
			public UltraTab Tab;
			public Rectangle Bounds;
			/// <summary>Whether the end of a single row cuts the tab short.</summary>
			public bool Cut;
		}

		/// <summary>A setting of the tab row changed: the page is placed again and the row repainted.</summary>
		protected virtual void OnTabOrientationChanged()
		{
			this.OnHeaderChanged();
		}

		internal void OnHeaderChanged()
		{
			// Rows limited by MaxVisibleTabRows show the selected tab's row again.
			if (this.IsMultiRow && this.MaxVisibleTabRows > 0 && this.selectedTab != null)
				this.EnsureTabVisible(this.selectedTab);
			this.ShowSelectedPage();
			this.PerformLayout();
			this.Invalidate();
		}

		private const int HeaderButtonWidth = 16;
		private const int CloseGlyphWidth = 14;
		private int firstTab;
		private UltraTab hotTab;

		private bool IsNotePage
		{
			get { return this.Style == UltraTabControlStyle.NotePage || this.Style == UltraTabControlStyle.NotePageFlat; }
		}

		private System.Collections.Generic.List<UltraTab> GetVisibleTabs()
		{
			System.Collections.Generic.List<UltraTab> visible = new System.Collections.Generic.List<UltraTab>();
			foreach (UltraTab tab in this.Tabs)
				if (tab.Visible)
					visible.Add(tab);
			return visible;
		}

		/// <summary>Whether the tabs carry a close button (CloseButtonLocation Tab or Tabs, unless TabCloseButtonVisibility is Never).</summary>
		private bool TabsHaveCloseButtons
		{
			get { return (this.CloseButtonLocationResolved == Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.Tab || this.CloseButtonLocationResolved == Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.Tabs) && this.TabCloseButtonVisibility != Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility.Never; }
		}

		/// <summary>Where the close buttons show: as set, or for Default on the tabs when AllowTabClosing is on (else none).</summary>
		private Infragistics.Win.UltraWinTabs.TabCloseButtonLocation CloseButtonLocationResolved
		{
			get
			{
				if (this.CloseButtonLocation != Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.Default)
					return this.CloseButtonLocation;
				return this.AllowTabClosing ? Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.Tab : Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.None;
			}
		}

		/// <summary>Whether the tab shows its close button now (TabCloseButtonVisibility: always, when selected, when under the mouse).</summary>
		private bool ShowsCloseButton(UltraTab tab)
		{
			if (!this.TabsHaveCloseButtons)
				return false;
			bool selected = tab == this.selectedTab, hot = tab == this.hotTab;
			switch (this.TabCloseButtonVisibility)
			{
				case Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility.WhenSelected: return selected;
				case Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility.WhenHotTracked: return hot;
				case Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility.WhenSelectedOrHotTracked: return selected || hot;
				default: return true;
			}
		}

		/// <summary>Whether the shown tab has its close button now (not on a tab cut off at the end of the row).</summary>
		private bool HasCloseButton(HeaderItem item)
		{
			return this.ShowsCloseButton(item.Tab) && (this.IsMultiRow || this.CaptionsTurned || (this.TabsAtSide ? item.Bounds.Width >= this.GetTabWidth(item.Tab) : !item.Cut));
		}

		private int GetTabWidth(UltraTab tab)
		{
			// A side tab with a horizontal caption is as wide as its caption: its length along the column is its height.
			bool fixedWidth = this.FixedTabLength && (!this.TabsAtSide || this.CaptionsTurned);
			int width = fixedWidth ? this.TabSize.Width : TextRenderer.MeasureText(tab.Text ?? string.Empty, this.Font).Width + 20 + 2 * Math.Max(0, this.TabPadding.Width) + (this.TabsHaveCloseButtons ? CloseGlyphWidth : 0) + (this.Appearance.Image is Image ? 19 : 0);
			if (this.MinTabWidth > 0)
				width = Math.Max(width, this.MinTabWidth);
			if (this.MaxTabWidth > 0)
				width = Math.Min(width, this.MaxTabWidth);
			return width;
		}

		/// <summary>The scroll buttons the types ask for, in their order along the row (Default: next and previous).</summary>
		private System.Collections.Generic.List<HeaderPart> GetScrollParts()
		{
			Infragistics.Win.UltraWinTabs.ScrollButtonTypes types = this.ScrollButtonTypes;
			if ((types & Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Default) != 0)
				types |= Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPrevious;
			System.Collections.Generic.List<HeaderPart> parts = new System.Collections.Generic.List<HeaderPart>();
			bool firstLast = (types & Infragistics.Win.UltraWinTabs.ScrollButtonTypes.FirstLast) != 0;
			bool page = (types & Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPagePreviousPage) != 0;
			bool step = (types & Infragistics.Win.UltraWinTabs.ScrollButtonTypes.NextPrevious) != 0;
			if (firstLast) parts.Add(HeaderPart.First);
			if (page) parts.Add(HeaderPart.PreviousPage);
			if (step) parts.Add(HeaderPart.Previous);
			if ((types & Infragistics.Win.UltraWinTabs.ScrollButtonTypes.Thumb) != 0) parts.Add(HeaderPart.Thumb);
			if (step) parts.Add(HeaderPart.Next);
			if (page) parts.Add(HeaderPart.NextPage);
			if (firstLast) parts.Add(HeaderPart.Last);
			return parts;
		}

		private bool TabsAtBottom
		{
			get { return this.TabOrientation == Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft || this.TabOrientation == Infragistics.Win.UltraWinTabs.TabOrientation.BottomRight; }
		}

		/// <summary>Whether the tabs run down the left or right side (one column, their captions horizontal).</summary>
		private bool TabsAtSide
		{
			get
			{
				Infragistics.Win.UltraWinTabs.TabOrientation o = this.TabOrientation;
				bool side = o == Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop || o == Infragistics.Win.UltraWinTabs.TabOrientation.LeftBottom || o == Infragistics.Win.UltraWinTabs.TabOrientation.LeftTopVertical || this.TabsAtRight;
				return side && !this.IsNotePage && this.Style != UltraTabControlStyle.Wizard;
			}
		}

		private bool TabsAtRight
		{
			get { return this.TabOrientation == Infragistics.Win.UltraWinTabs.TabOrientation.RightTop || this.TabOrientation == Infragistics.Win.UltraWinTabs.TabOrientation.RightBottom; }
		}

		/// <summary>The side tabs, TabSize turned with them: a column TabSize's height wide where set, else as wide as the widest caption, or one tab high
		/// for turned captions (at most half the control); each tab caption-high, or TabSize's width under a fixed layout style, or as long as its turned
		/// caption. The column scrolls from its first shown tab; multi-row layouts wrap them into columns as the top tabs wrap into rows (those past
		/// MaxVisibleTabRows scrolled by previous and next buttons); below them a caption-high row of the buttons (scroll buttons while the tabs don't fit).</summary>
		private System.Collections.Generic.List<HeaderItem> LayOutSideTabs(System.Collections.Generic.List<UltraTab> visible, int[] widths, int spacing, System.Collections.Generic.List<HeaderPart> buttons, int thumbWidth)
		{
			System.Collections.Generic.List<HeaderItem> items = new System.Collections.Generic.List<HeaderItem>();
			int height = this.CaptionHeight;
			int[] heights = this.CaptionsTurned ? widths : Enumerable.Repeat(this.FixedTabLength ? this.TabSize.Width : height, visible.Count).ToArray();
			if (!this.IsMultiRow && this.ScrollButtons != Infragistics.Win.UltraWinTabs.TabScrollButtons.None
				&& (this.ScrollButtons == Infragistics.Win.UltraWinTabs.TabScrollButtons.Always || this.TabsOverflow(visible.Count, heights.Sum() + visible.Count * spacing, this.ClientSize.Height - (buttons.Count > 0 ? height : 0))))
				buttons.InsertRange(0, this.GetScrollParts());
			bool perRow = this.IsTabsPerRow;
			int column, area;
			for (;;)
			{
				int buttonsWidth = buttons.Sum(part => part == HeaderPart.Thumb ? thumbWidth : HeaderButtonWidth);
				column = Math.Min(Math.Max(buttonsWidth, this.TabSize.Height > 0 || this.CaptionsTurned ? HeaderHeight : widths.Length > 0 ? widths.Max() : 0), this.ClientSize.Width / 2);
				area = Math.Max(0, this.ClientSize.Height - (buttons.Count > 0 ? height : 0));
				int[] lengths = this.FitTabLengths(heights, spacing, area, this.CaptionsTurned ? Math.Max(1, this.MinTabWidth) : 1);
				this.firstTab = this.IsMultiRow ? 0 : Math.Max(0, Math.Min(this.firstTab, this.GetLastFirstTab(lengths, spacing, area)));
				int x = 0, y = 0;
				for (int i = this.firstTab; i < visible.Count; i++)
				{
					int tabHeight = lengths[i];
					if (this.IsMultiRow && i > 0 && (perRow ? i % this.TabsPerRow == 0 : y + tabHeight > area))
					{
						x += column + this.InterRowSpacing.Value;
						y = 0;
					}
					if (!this.IsMultiRow && y > 0 && y + tabHeight > area)
						break;
					items.Add(new HeaderItem { Part = HeaderPart.Tab, Tab = visible[i], Bounds = new Rectangle(x, y, column, tabHeight) });
					y += tabHeight + spacing;
				}
				if (this.IsMultiRow && this.MaxVisibleTabRows > 0 && this.ScrollButtons != Infragistics.Win.UltraWinTabs.TabScrollButtons.None && !buttons.Contains(HeaderPart.Previous)
					&& items.Select(item => item.Bounds.X).Distinct().Count() > this.MaxVisibleTabRows)
				{
					buttons.InsertRange(0, new HeaderPart[] { HeaderPart.Previous, HeaderPart.Next });
					items.Clear();
					continue;
				}
				break;
			}
			// The bottom orientations put each column's tabs at its far end, next to the buttons (a column is a row turned).
			if (this.TabOrientation == Infragistics.Win.UltraWinTabs.TabOrientation.LeftBottom || this.TabOrientation == Infragistics.Win.UltraWinTabs.TabOrientation.RightBottom)
			{
				Transpose(items);
				MoveRight(items, item => Math.Max(0, area - items.Where(other => other.Bounds.Y == item.Bounds.Y).Max(other => other.Bounds.Right)));
				Transpose(items);
			}
			if (this.IsMultiRow)
			{
				// The columns are the rows turned: the selected tab's column moves next to the page, and MaxVisibleTabRows of them show.
				Transpose(items);
				if (this.MultiRowSelectionStyle != Infragistics.Win.UltraWinTabs.MultiRowSelectionStyle.MaintainRowOrder)
					this.MoveSelectedRowNextToPage(items);
				if (this.MaxVisibleTabRows > 0)
					this.ShowVisibleRows(items);
				Transpose(items);
			}
			int shift = this.TabsAtRight ? this.ClientSize.Width - Math.Max(column, items.Count > 0 ? items.Max(item => item.Bounds.Right) : 0) : 0;
			MoveRight(items, item => shift);
			int buttonX = shift;
			foreach (HeaderPart part in buttons)
			{
				int width = part == HeaderPart.Thumb ? thumbWidth : HeaderButtonWidth;
				items.Add(new HeaderItem { Part = part, Bounds = new Rectangle(buttonX, this.ClientSize.Height - height + 2, width, height - 4) });
				buttonX += width;
			}
			return items;
		}

		/// <summary>Moves each item right by the distance given for it.</summary>
		private static void MoveRight(System.Collections.Generic.List<HeaderItem> items, Func<HeaderItem, int> distance)
		{
			int[] distances = items.Select(distance).ToArray();
			for (int i = 0; i < items.Count; i++)
			{
				HeaderItem item = items[i];
				item.Bounds.X += distances[i];
				items[i] = item;
			}
		}

		/// <summary>Swaps each item's across and along (a column of tabs for a row).</summary>
		private static void Transpose(System.Collections.Generic.List<HeaderItem> items)
		{
			for (int i = 0; i < items.Count; i++)
			{
				HeaderItem item = items[i];
				item.Bounds = new Rectangle(item.Bounds.Y, item.Bounds.X, item.Bounds.Height, item.Bounds.Width);
				items[i] = item;
			}
		}

		/// <summary>The width of the column of side tabs.</summary>
		private int TabColumnWidth
		{
			get
			{
				System.Collections.Generic.List<HeaderItem> items = this.LayOutHeader();
				return items.Count == 0 ? 0 : items.Max(item => item.Bounds.Right) - items.Min(item => item.Bounds.X);
			}
		}

		/// <summary>The tab row laid out as it shows: along the bottom for a bottom tab orientation.</summary>
		private System.Collections.Generic.List<HeaderItem> GetHeaderLayout()
		{
			System.Collections.Generic.List<HeaderItem> items = this.LayOutHeader();
			if (this.TabsAtBottom && !this.IsNotePage)
			{
				int offset = this.ClientSize.Height - this.TabRowsHeight;
				for (int i = 0; i < items.Count; i++)
				{
					HeaderItem item = items[i];
					item.Bounds.Offset(0, offset);
					items[i] = item;
				}
			}
			return items;
		}

		/// <summary>The tabs (a single row from the first tab scrolled to) and the buttons of the tab row, or the note-page strip
		/// (none for the Wizard style, whose pages are turned by code).</summary>
		private System.Collections.Generic.List<HeaderItem> LayOutHeader()
		{
			System.Collections.Generic.List<HeaderItem> items = new System.Collections.Generic.List<HeaderItem>();
			System.Collections.Generic.List<UltraTab> visible = this.GetVisibleTabs();
			if (this.Style == UltraTabControlStyle.Wizard)
				return items;
			if (this.IsNotePage)
			{
				int index = visible.IndexOf(this.selectedTab);
				if (index > 0)
					items.Add(new HeaderItem { Part = HeaderPart.LeftEar, Bounds = new Rectangle(0, 0, NotePageStripHeight, NotePageStripHeight) });
				if (index < visible.Count - 1)
					items.Add(new HeaderItem { Part = HeaderPart.RightEar, Bounds = new Rectangle(this.ClientSize.Width - NotePageStripHeight, 0, NotePageStripHeight, NotePageStripHeight) });
				return items;
			}
			int[] widths = visible.ConvertAll(this.GetTabWidth).ToArray();
			int spacing = this.InterTabSpacing.Value;
			int total = 0;
			foreach (int width in widths)
				total += width + spacing;
			// The buttons right of the tabs: the list and close buttons where asked, the scroll buttons while the tabs don't fit.
			System.Collections.Generic.List<HeaderPart> buttons = new System.Collections.Generic.List<HeaderPart>();
			if (this.ShowTabListButton == DefaultableBoolean.True)
				buttons.Add(HeaderPart.TabList);
			if (this.CloseButtonLocationResolved == Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.HeaderArea)
				buttons.Add(HeaderPart.Close);
			int thumbWidth = this.ScrollTrackExtent > 0 ? this.ScrollTrackExtent : 60;
			if (this.TabsAtSide)
				return this.LayOutSideTabs(visible, widths, spacing, buttons, thumbWidth);
			// A single row keeps the new tab button at its end, the tabs scrolling before it; BeforeFirstTab keeps it at the start of
			// the (first) row, the tabs beside it.
			bool newShown = this.NewTabButtonLocation != Infragistics.Win.UltraWinTabs.NewTabButtonLocation.Default && this.NewTabButtonLocation != Infragistics.Win.UltraWinTabs.NewTabButtonLocation.Hidden;
			bool newFirst = this.NewTabButtonLocation == Infragistics.Win.UltraWinTabs.NewTabButtonLocation.BeforeFirstTab;
			int newWidth = (!this.IsMultiRow || newFirst) && newShown ? HeaderHeight + 2 : 0;
			if (!this.IsMultiRow && this.ScrollButtons != Infragistics.Win.UltraWinTabs.TabScrollButtons.None)
			{
				if (this.ScrollButtons == Infragistics.Win.UltraWinTabs.TabScrollButtons.Always || this.TabsOverflow(visible.Count, total + newWidth, this.ClientSize.Width - buttons.Count * HeaderButtonWidth))
					buttons.InsertRange(0, this.GetScrollParts());
			}
			int buttonsWidth, area;
			// Rows of tabs past MaxVisibleTabRows scroll: the previous and next buttons then take their place in the row (and the rows are laid out again).
			for (;;)
			{
				buttonsWidth = 0;
				foreach (HeaderPart part in buttons)
					buttonsWidth += part == HeaderPart.Thumb ? thumbWidth : HeaderButtonWidth;
				area = Math.Max(0, this.ClientSize.Width - buttonsWidth - (buttonsWidth > 0 ? 2 : 0) - newWidth);
				int x = 0, y = 0;
				bool perRow = this.IsTabsPerRow;
				int[] lengths = this.FitTabLengths(widths, spacing, area, Math.Max(1, this.MinTabWidth));
				if (this.IsMultiRow)
					this.firstTab = 0;
				else
					this.firstTab = Math.Max(0, Math.Min(this.firstTab, this.GetLastFirstTab(lengths, spacing, area)));
				for (int i = this.firstTab; i < visible.Count; i++)
				{
					int width = lengths[i];
					if (this.IsMultiRow && i > 0 && (perRow ? i % this.TabsPerRow == 0 : x + width > area))
					{
						x = 0;
						y += HeaderHeight + this.InterRowSpacing.Value;
					}
					if (!this.IsMultiRow && (x >= area || perRow && i - this.firstTab == this.TabsPerRow || this.ShowPartialTabs == DefaultableBoolean.False && x > 0 && x + width > area))
						break;
					items.Add(new HeaderItem { Part = HeaderPart.Tab, Tab = visible[i], Bounds = new Rectangle(x, y, this.IsMultiRow ? width : Math.Min(width, area - x), HeaderHeight), Cut = !this.IsMultiRow && width > area - x });
					x += width + spacing;
				}
				if (newFirst)
				{
					MoveRight(items, item => newWidth);
					items.Insert(0, new HeaderItem { Part = HeaderPart.New, Bounds = new Rectangle(0, 0, HeaderHeight, HeaderHeight) });
				}
				else if (newShown && (newWidth > 0 || x + HeaderHeight + 2 <= Math.Max(area, this.IsMultiRow ? this.ClientSize.Width : 0)))
					items.Add(new HeaderItem { Part = HeaderPart.New, Bounds = new Rectangle((newWidth > 0 ? Math.Min(x, area) : x) + 2, y, HeaderHeight, HeaderHeight) });
				if (this.IsMultiRow && this.MaxVisibleTabRows > 0 && this.ScrollButtons != Infragistics.Win.UltraWinTabs.TabScrollButtons.None && !buttons.Contains(HeaderPart.Previous)
					&& items.Select(item => item.Bounds.Y).Distinct().Count() > this.MaxVisibleTabRows)
				{
					buttons.InsertRange(0, new HeaderPart[] { HeaderPart.Previous, HeaderPart.Next });
					items.Clear();
					continue;
				}
				break;
			}
			// The right orientations put each row's tabs at its far end, next to the buttons.
			if (this.TabOrientation == Infragistics.Win.UltraWinTabs.TabOrientation.TopRight || this.TabOrientation == Infragistics.Win.UltraWinTabs.TabOrientation.BottomRight)
				MoveRight(items, item => Math.Max(0, area + newWidth - items.Where(other => other.Bounds.Y == item.Bounds.Y).Max(other => other.Bounds.Right)));
			if (this.IsMultiRow && this.MultiRowSelectionStyle != Infragistics.Win.UltraWinTabs.MultiRowSelectionStyle.MaintainRowOrder)
				this.MoveSelectedRowNextToPage(items);
			if (this.IsMultiRow && this.MaxVisibleTabRows > 0)
				this.ShowVisibleRows(items);
			int buttonX = this.ClientSize.Width - buttonsWidth;
			foreach (HeaderPart part in buttons)
			{
				int width = part == HeaderPart.Thumb ? thumbWidth : HeaderButtonWidth;
				items.Add(new HeaderItem { Part = part, Bounds = new Rectangle(buttonX, 2, width, HeaderHeight - 4) });
				buttonX += width;
			}
			return items;
		}

		/// <summary>Moves the selected tab's row next to the page (the last row, or the first for tabs below or right of the page); the rows
		/// between close up.</summary>
		private void MoveSelectedRowNextToPage(System.Collections.Generic.List<HeaderItem> items)
		{
			System.Collections.Generic.List<int> rows = items.Select(item => item.Bounds.Y).Distinct().OrderBy(y => y).ToList();
			HeaderItem selected = items.Find(item => item.Part == HeaderPart.Tab && item.Tab == this.selectedTab);
			if (selected.Tab == null || rows.Count < 2)
				return;
			System.Collections.Generic.List<int> order = new System.Collections.Generic.List<int>(rows);
			order.Remove(selected.Bounds.Y);
			order.Insert(this.TabsAtBottom || this.TabsAtRight ? 0 : order.Count, selected.Bounds.Y);
			for (int i = 0; i < items.Count; i++)
			{
				HeaderItem item = items[i];
				item.Bounds.Y = rows[order.IndexOf(item.Bounds.Y)];
				items[i] = item;
			}
		}

		/// <summary>The first of the rows of tabs shown where MaxVisibleTabRows limits them.</summary>
		private int firstRow;

		/// <summary>Each tab's row (from the top, before the rows past MaxVisibleTabRows scroll away) as last laid out.</summary>
		private readonly Dictionary<UltraTab, int> tabRows = new Dictionary<UltraTab, int>();

		/// <summary>Keeps MaxVisibleTabRows rows of tabs from the first row scrolled to, moved up to the top.</summary>
		private void ShowVisibleRows(System.Collections.Generic.List<HeaderItem> items)
		{
			System.Collections.Generic.List<int> rows = items.Select(item => item.Bounds.Y).Distinct().OrderBy(y => y).ToList();
			this.tabRows.Clear();
			foreach (HeaderItem item in items)
				if (item.Tab != null)
					this.tabRows[item.Tab] = rows.IndexOf(item.Bounds.Y);
			int first = this.firstRow = Math.Max(0, Math.Min(this.firstRow, rows.Count - this.MaxVisibleTabRows));
			items.RemoveAll(item => rows.IndexOf(item.Bounds.Y) < first || rows.IndexOf(item.Bounds.Y) >= first + this.MaxVisibleTabRows);
			for (int i = 0; i < items.Count; i++)
			{
				HeaderItem item = items[i];
				item.Bounds.Y = rows[rows.IndexOf(item.Bounds.Y) - first];
				items[i] = item;
			}
		}

		/// <summary>Scrolls the rows of tabs to the first row given (TabScrolling can cancel; TabScrolled follows).</summary>
		private void ScrollRows(Infragistics.Win.UltraWinTabs.ScrollType type, int firstRow)
		{
			this.ScrollHeader(type, ref this.firstRow, firstRow);
		}

		/// <summary>Whether the tabs' layout style gives each tab the TabsPerRow share of the row (where TabsPerRow is set).</summary>
		private bool IsTabsPerRow
		{
			get { return (this.TabLayoutStyle == Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowTabsPerRow || this.TabLayoutStyle == Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowTabsPerRow) && this.TabsPerRow > 0; }
		}

		/// <summary>Whether a single row of count tabs, total long, needs scrolling in the room: under SingleRowTabsPerRow while more than TabsPerRow,
		/// never where the tabs are justified or sized to fit the row.</summary>
		private bool TabsOverflow(int count, int total, int room)
		{
			if (this.IsTabsPerRow)
				return count > this.TabsPerRow;
			return this.TabLayoutStyle != Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowJustified && this.TabLayoutStyle != Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit && total > room;
		}

		/// <summary>The tabs' lengths along a row (or column) of the area under the layout style: the TabsPerRow share of it; reduced in proportion where
		/// they don't all fit (SingleRowJustified); grown evenly or reduced in proportion to fill it (SingleRowSizeToFit), or each row filled so (MultiRowSizeToFit,
		/// the rows broken as MultiRowAutoSize breaks them); else the lengths given. None is made shorter than min.</summary>
		private int[] FitTabLengths(int[] lengths, int spacing, int area, int min)
		{
			int[] fitted = (int[])lengths.Clone();
			Infragistics.Win.UltraWinTabs.TabLayoutStyle style = this.TabLayoutStyle;
			if (this.IsTabsPerRow)
				for (int i = 0; i < fitted.Length; i++)
					fitted[i] = Math.Max(1, area / this.TabsPerRow);
			else if (style == Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowJustified)
				TabWidths.Justify(fitted, area - Math.Max(0, fitted.Length - 1) * spacing, min);
			else if (style == Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit)
				TabWidths.Fill(fitted, 0, fitted.Length, area - Math.Max(0, fitted.Length - 1) * spacing, min);
			else if (style == Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowSizeToFit)
			{
				int start = 0, x = 0;
				for (int i = 1; i <= fitted.Length; i++)
				{
					x += fitted[i - 1] + spacing;
					if (i < fitted.Length && x + fitted[i] <= area)
						continue;
					TabWidths.Fill(fitted, start, i - start, area - (i - start - 1) * spacing, min);
					start = i;
					x = 0;
				}
			}
			return fitted;
		}

		/// <summary>The highest first tab of a single row: the one from which the rest of the tabs fit the area.</summary>
		private int GetLastFirstTab(int[] widths, int spacing, int area)
		{
			int used = 0;
			for (int i = widths.Length - 1; i >= 0; i--)
			{
				used += widths[i] + spacing;
				if (used - spacing > area)
					return Math.Min(widths.Length - 1, i + 1);
			}
			return 0;
		}

		private const int NotePageStripHeight = 18;

		/// <summary>The page's bounds: the page area inside the tab page margins.</summary>
		internal Rectangle PageBounds
		{
			get
			{
				Rectangle area = this.PageArea;
				TabPageMargins margins = this.TabPageMargins;
				int left = Math.Max(0, margins.Left), top = Math.Max(0, margins.Top);
				return new Rectangle(area.X + left, area.Y + top, Math.Max(0, area.Width - left - Math.Max(0, margins.Right)), Math.Max(0, area.Height - top - Math.Max(0, margins.Bottom)));
			}
		}

		/// <summary>The page area: the control less the tab rows (above it, or below for a bottom tab orientation), the
		/// column of side tabs, the note-page strip, or nothing for the Wizard style.</summary>
		private Rectangle PageArea
		{
			get
			{
				if (this.TabsAtSide)
				{
					int column = this.TabColumnWidth;
					return new Rectangle((this.TabsAtRight ? 0 : column) + 1, 1, Math.Max(0, this.Width - column - 2), Math.Max(0, this.Height - 2));
				}
				int rows = this.IsNotePage ? NotePageStripHeight : this.Style == UltraTabControlStyle.Wizard ? 0 : this.TabRowsHeight;
				int top = this.TabsAtBottom && !this.IsNotePage ? 0 : rows;
				return new Rectangle(1, top + 1, Math.Max(0, this.Width - 2), Math.Max(0, this.Height - rows - 2));
			}
		}

		/// <summary>The height of the tab caption rows beside the page.</summary>
		private int TabRowsHeight
		{
			get
			{
				int bottom = HeaderHeight;
				foreach (HeaderItem item in this.LayOutHeader())
					bottom = Math.Max(bottom, item.Bounds.Bottom);
				return bottom;
			}
		}

		/// <summary>A layout (touch metrics change the tabs' height) puts the selected page in its bounds again.</summary>
		protected override void OnLayout(LayoutEventArgs e)
		{
			base.OnLayout(e);
			if (this.selectedTab != null && this.selectedTab.TabPage != null)
			{
				Rectangle bounds = this.PageBounds;
				if (this.selectedTab.TabPage.Bounds != bounds)
					this.selectedTab.TabPage.Bounds = bounds;
			}
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			this.ShowSelectedPage();
			if (this.TabPageResized != null && this.selectedTab != null && this.selectedTab.TabPage != null)
				this.TabPageResized(this, new TabPageResizedEventArgs(this.selectedTab.TabPage));
		}

		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			AnimatedImageManager.ImageFrameChanged += this.OnImageFrameChanged;
			if (!this.initializing)
				this.RaiseSelectedInInit();
		}

		protected override void OnHandleDestroyed(EventArgs e)
		{
			AnimatedImageManager.ImageFrameChanged -= this.OnImageFrameChanged;
			base.OnHandleDestroyed(e);
		}

		/// <summary>A new frame of the tabs' image is drawn.</summary>
		private void OnImageFrameChanged(object sender, AnimatedImageManager.ImageFrameChangedEventArgs e)
		{
			if (e.Image == this.Appearance.Image)
				this.Invalidate();
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			if (this.IsNotePage)
			{
				// The note page: a raised border (none for NotePageFlat), the selected tab's caption, and folded corners.
				if (this.Style == UltraTabControlStyle.NotePage)
					ControlPaint.DrawBorder3D(e.Graphics, this.ClientRectangle, Border3DStyle.Raised);
				if (this.selectedTab != null)
					TextRenderer.DrawText(e.Graphics, this.selectedTab.Text, this.Font, new Rectangle(NotePageStripHeight, 0, Math.Max(0, this.ClientSize.Width - 2 * NotePageStripHeight), NotePageStripHeight), this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
			}
			System.Collections.Generic.List<HeaderItem> layout = this.GetHeaderLayout();
			// The tab header area (beside the page) in its appearance's back colour.
			Color headerBack = this.AppearanceColor(new Appearance[] { this.TabHeaderAreaAppearance }, a => a.BackColor, Color.Empty);
			if (!headerBack.IsEmpty && !this.IsNotePage)
				using (SolidBrush brush = new SolidBrush(headerBack))
					e.Graphics.FillRectangle(brush, this.ClientRectangle);
			foreach (HeaderItem item in layout)
			{
				Rectangle bounds = item.Bounds;
				switch (item.Part)
				{
					case HeaderPart.Tab:
						// The tab's colours: the selected tab's (or active tab's), the hot-tracked tab's, else the tabs' appearance.
						bool selected = item.Tab == this.selectedTab;
						bool hot = !selected && item.Tab == this.hotTab && this.UseHotTracking == DefaultableBoolean.True;
						Appearance[] looks = selected ? new Appearance[] { this.SelectedTabAppearance, this.ActiveTabAppearance, this.Appearance } : hot ? new Appearance[] { this.HotTrackAppearance, this.Appearance } : new Appearance[] { this.Appearance };
						Color fore = this.AppearanceColor(looks, a => a.ForeColor, this.ForeColor);
						using (SolidBrush back = new SolidBrush(this.AppearanceColor(looks, a => a.BackColor, selected ? SystemColors.Window : hot ? SystemColors.ControlLight : SystemColors.Control)))
							e.Graphics.FillRectangle(back, bounds);
						e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
						Rectangle textBounds = bounds;
						if (this.TabsHaveCloseButtons)
						{
							if (this.CaptionsTurned)
								textBounds.Height -= CloseGlyphWidth;
							else
								textBounds.Width -= CloseGlyphWidth;
							if (this.HasCloseButton(item))
								DrawCross(e.Graphics, this.GetTabCloseBounds(bounds), this.AllowTabClosing ? fore : SystemColors.GrayText);
						}
						// The tabs' image left of the caption: its current frame (of an animated GIF) through a 32-bit copy, as libgdiplus draws no indexed frame.
						Image image = this.Appearance.Image as Image;
						if (image != null && !this.CaptionsTurned)
						{
							using (Bitmap frame = new Bitmap(image))
								e.Graphics.DrawImage(frame, textBounds.X + 3, textBounds.Y + (textBounds.Height - 16) / 2, 16, 16);
							textBounds.X += 19;
							textBounds.Width -= 19;
						}
						if (this.CaptionsTurned)
						{
							// The caption turned a quarter clockwise, reading down the tab.
							System.Drawing.Drawing2D.GraphicsState state = e.Graphics.Save();
							e.Graphics.TranslateTransform(textBounds.Right, textBounds.Top);
							e.Graphics.RotateTransform(90);
							using (StringFormat turned = new StringFormat(StringFormatFlags.NoWrap) { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter })
							using (SolidBrush text = new SolidBrush(fore))
								e.Graphics.DrawString(item.Tab.Text, this.Font, text, new RectangleF(0, 0, textBounds.Height, textBounds.Width), turned);
							e.Graphics.Restore(state);
						}
						else
							TextRenderer.DrawText(e.Graphics, item.Tab.Text, this.Font, textBounds, fore, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine);
						// The focused control marks the active tab (where the keys are).
						if (item.Tab == this.ActiveTab && this.Focused)
							ControlPaint.DrawFocusRectangle(e.Graphics, Rectangle.Inflate(bounds, -3, -3));
						break;
					case HeaderPart.New:
						e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
						TextRenderer.DrawText(e.Graphics, "+", this.Font, bounds, this.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
						break;
					case HeaderPart.Thumb:
						e.Graphics.FillRectangle(SystemBrushes.ControlLight, bounds);
						e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
						ControlPaint.DrawButton(e.Graphics, this.GetThumbBounds(bounds, layout.Count(other => other.Part == HeaderPart.Tab)), ButtonState.Normal);
						break;
					case HeaderPart.Close:
						ControlPaint.DrawButton(e.Graphics, bounds, this.AllowTabClosing ? ButtonState.Normal : ButtonState.Inactive);
						DrawCross(e.Graphics, Rectangle.Inflate(bounds, -3, -3), this.AllowTabClosing ? this.ForeColor : SystemColors.GrayText);
						break;
					case HeaderPart.TabList:
						ControlPaint.DrawComboButton(e.Graphics, bounds, ButtonState.Normal);
						break;
					case HeaderPart.LeftEar:
					case HeaderPart.RightEar:
						// A folded corner: the triangle cut off the page's top corner.
						Point[] fold = item.Part == HeaderPart.LeftEar
							? new Point[] { new Point(bounds.Left, bounds.Bottom), new Point(bounds.Right, bounds.Top), new Point(bounds.Right, bounds.Bottom) }
							: new Point[] { new Point(bounds.Left, bounds.Top), new Point(bounds.Right, bounds.Bottom), new Point(bounds.Left, bounds.Bottom) };
						e.Graphics.FillPolygon(SystemBrushes.ControlLightLight, fold);
						e.Graphics.DrawPolygon(SystemPens.ControlDark, fold);
						break;
					default:
						ControlPaint.DrawButton(e.Graphics, bounds, ButtonState.Normal);
						DrawScrollGlyph(e.Graphics, bounds, item.Part, this.ForeColor, this.IsMultiRow && !this.TabsAtSide);
						break;
				}
			}
		}

		/// <summary>The appearances drawn with so far: a change of one draws the control again.</summary>
		private readonly System.Collections.Generic.HashSet<AppearanceBase> drawnAppearances = new System.Collections.Generic.HashSet<AppearanceBase>();

		/// <summary>The first colour set in the appearances, else the fallback.</summary>
		private Color AppearanceColor(Appearance[] appearances, Func<Appearance, Color> color, Color fallback)
		{
			foreach (Appearance appearance in appearances)
			{
				if (appearance == null)
					continue;
				if (this.drawnAppearances.Add(appearance))
					appearance.Changed += (sender, args) =>
					{
						this.ShowSelectedPage();
						this.Invalidate();
					};
				Color set = color(appearance);
				if (!set.IsEmpty)
					return set;
			}
			return fallback;
		}

		/// <summary>The close button at the end of the tab's caption: its right end, or its bottom where the caption is turned.</summary>
		private Rectangle GetTabCloseBounds(Rectangle tabBounds)
		{
			if (this.CaptionsTurned)
				return new Rectangle(tabBounds.X + (tabBounds.Width - CloseGlyphWidth) / 2 + 2, tabBounds.Bottom - CloseGlyphWidth - 2, CloseGlyphWidth - 4, CloseGlyphWidth - 4);
			return new Rectangle(tabBounds.Right - CloseGlyphWidth - 2, tabBounds.Y + (tabBounds.Height - CloseGlyphWidth) / 2 + 2, CloseGlyphWidth - 4, CloseGlyphWidth - 4);
		}

		/// <summary>A scroll button's arrow: one (next/previous), two (a page) or one against a bar (first/last); pointing up and down for rows.</summary>
		private static void DrawScrollGlyph(Graphics graphics, Rectangle bounds, HeaderPart part, Color color, bool rows)
		{
			bool back = part == HeaderPart.First || part == HeaderPart.PreviousPage || part == HeaderPart.Previous;
			int direction = back ? -1 : 1;
			int cx = bounds.X + bounds.Width / 2, cy = bounds.Y + bounds.Height / 2;
			int[] offsets = part == HeaderPart.PreviousPage || part == HeaderPart.NextPage ? new int[] { -2, 2 } : new int[] { 0 };
			using (SolidBrush brush = new SolidBrush(color))
			{
				foreach (int offset in offsets)
				{
					int tip = cx + offset + 2 * direction;
					if (rows)
						graphics.FillPolygon(brush, new Point[] { new Point(cx, cy + 2 * direction), new Point(cx - 4, cy - 2 * direction), new Point(cx + 4, cy - 2 * direction) });
					else
						graphics.FillPolygon(brush, new Point[] { new Point(tip, cy), new Point(tip - 4 * direction, cy - 4), new Point(tip - 4 * direction, cy + 4) });
				}
				if (part == HeaderPart.First || part == HeaderPart.Last)
					graphics.FillRectangle(brush, cx + 3 * direction - (back ? 1 : 0), cy - 4, 2, 9);
			}
		}

		private static void DrawCross(Graphics graphics, Rectangle bounds, Color color)
		{
			using (Pen pen = new Pen(color, 2))
			{
				graphics.DrawLine(pen, bounds.Left, bounds.Top, bounds.Right, bounds.Bottom);
				graphics.DrawLine(pen, bounds.Left, bounds.Bottom, bounds.Right, bounds.Top);
			}
		}

		/// <summary>The thumb in the scroll track: as wide as the share of the tabs shown, placed by the first tab shown.</summary>
		private Rectangle GetThumbBounds(Rectangle track, int shown)
		{
			int count = Math.Max(1, this.GetVisibleTabs().Count);
			int width = Math.Max(8, track.Width * Math.Max(1, shown) / count);
			int x = count > shown ? (track.Width - width) * this.firstTab / Math.Max(1, count - shown) : 0;
			return new Rectangle(track.X + Math.Min(x, track.Width - width), track.Y, width, track.Height);
		}

		/// <summary>Scrolls the single tab row to the first tab given (TabScrolling can cancel; TabScrolled follows).</summary>
		private void ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType type, int firstTab)
		{
			this.ScrollHeader(type, ref this.firstTab, firstTab);
		}

		/// <summary>Moves the first tab or row shown (first) to the one given; the header layout keeps it where the rest fit.</summary>
		private void ScrollHeader(Infragistics.Win.UltraWinTabs.ScrollType type, ref int first, int to)
		{
			int previous = first;
			first = Math.Max(0, to);
			this.LayOutHeader();
			to = first;
			first = previous;
			if (to == previous)
				return;
			TabScrollingEventArgs scrolling = new TabScrollingEventArgs(type);
			if (this.TabScrolling != null)
				this.TabScrolling(this, scrolling);
			if (scrolling.Cancel)
				return;
			first = to;
			this.ShowSelectedPage();
			this.Invalidate();
			if (this.TabScrolled != null)
				this.TabScrolled(this, new TabScrolledEventArgs(type));
		}

		/// <summary>Scrolls the single tab row so that the tab shows whole (where it can).</summary>
		private void EnsureTabVisible(UltraTab tab)
		{
			int index = this.GetVisibleTabs().IndexOf(tab);
			if (index >= 0 && this.IsMultiRow && this.MaxVisibleTabRows > 0 && !this.IsNotePage)
			{
				// Rows limited by MaxVisibleTabRows scroll to the tab's row.
				this.LayOutHeader();
				int row;
				if (this.tabRows.TryGetValue(tab, out row))
					this.firstRow = row < this.firstRow ? row : row >= this.firstRow + this.MaxVisibleTabRows ? row - this.MaxVisibleTabRows + 1 : this.firstRow;
				return;
			}
			if (index < 0 || this.IsMultiRow || this.IsNotePage)
				return;
			if (index < this.firstTab)
				this.firstTab = index;
			for (int guard = 0; guard < this.Tabs.Count; guard++)
			{
				System.Collections.Generic.List<HeaderItem> layout = this.GetHeaderLayout();
				HeaderItem shown = layout.Find(item => item.Part == HeaderPart.Tab && item.Tab == tab);
				if (shown.Tab != null && (this.TabsAtSide || !shown.Cut) || this.firstTab >= index)
					break;
				this.firstTab++;
			}
		}

		/// <summary>Hides the tab (its close button) where AllowTabClosing lets it (else its close buttons are disabled); the next visible tab, else the one before, is selected in its place.</summary>
		private void CloseTab(UltraTab tab)
		{
			if (tab != null && this.AllowTabClosing)
				tab.Visible = false;
		}

		/// <summary>Called when a tab is shown or hidden: a hidden selected tab hands the selection on, a hidden active tab the keyboard back to the selected one.</summary>
		internal void OnTabVisibleChanged(UltraTab tab)
		{
			if (tab == this.activeTab && !tab.Visible)
				this.activeTab = null;
			if (tab == this.selectedTab && !tab.Visible)
			{
				System.Collections.Generic.List<UltraTab> tabs = new System.Collections.Generic.List<UltraTab>(this.Tabs);
				int index = tabs.IndexOf(tab);
				UltraTab next = tabs.Skip(index + 1).FirstOrDefault(t => t.Visible) ?? tabs.Take(index).LastOrDefault(t => t.Visible);
				if (next != null)
					this.SelectedTab = next;
			}
			this.ShowSelectedPage();
			this.Invalidate();
		}

		/// <summary>The tab list menu while it is open.</summary>
		private ContextMenuStrip tabListMenu;

		/// <summary>A menu of the visible tabs under the tab list button; a pick selects the tab.</summary>
		private void ShowTabList(Rectangle button)
		{
			ContextMenuStrip menu = this.tabListMenu = new ContextMenuStrip();
			foreach (UltraTab tab in this.GetVisibleTabs())
			{
				UltraTab picked = tab;
				ToolStripMenuItem item = new ToolStripMenuItem(tab.Text) { Checked = tab == this.selectedTab };
				item.Click += (sender, args) => this.SelectedTab = picked;
				menu.Items.Add(item);
			}
			menu.Closed += (sender, args) =>
			{
				this.tabListMenu = null;
				this.BeginInvoke(new Action(menu.Dispose));
			};
			menu.Show(this, new Point(button.Left, button.Bottom));
		}

		public event AfterNewTabButtonClickedEventHandler AfterNewTabButtonClicked;
		private Infragistics.Win.UltraWinTabs.NewTabButtonLocation newTabButtonLocationValue;
		public Infragistics.Win.UltraWinTabs.NewTabButtonLocation NewTabButtonLocation
		{
			get { return this.newTabButtonLocationValue; }
			set
			{
				this.newTabButtonLocationValue = value;
				this.OnHeaderChanged();
			}
		}
		private bool allowTabClosing;

		/// <summary>Whether tabs may be closed (else their close buttons are disabled); where the close button location is left at Default, whether they show.</summary>
		public bool AllowTabClosing
		{
			get { return this.allowTabClosing; }
			set
			{
				this.allowTabClosing = value;
				this.OnHeaderChanged();
			}
		}
		private Infragistics.Win.UltraWinTabs.TabScrollButtons scrollButtonsValue;
		public Infragistics.Win.UltraWinTabs.TabScrollButtons ScrollButtons
		{
			get { return this.scrollButtonsValue; }
			set
			{
				this.scrollButtonsValue = value;
				this.OnHeaderChanged();
			}
		}
		private int scrollTrackExtentValue;
		public int ScrollTrackExtent
		{
			get { return this.scrollTrackExtentValue; }
			set
			{
				this.scrollTrackExtentValue = value;
				this.OnHeaderChanged();
			}
		}
		private DefaultableBoolean showPartialTabs;

		/// <summary>Whether a tab cut off at the end of a single row shows (False: the row ends with the last whole tab).</summary>
		public DefaultableBoolean ShowPartialTabs
		{
			get { return this.showPartialTabs; }
			set
			{
				this.showPartialTabs = value;
				this.OnHeaderChanged();
			}
		}

		/// <summary>The new tab button, before the first tab or after the last tab shown, where the location shows one (else empty).</summary>
		private Rectangle NewTabButtonRectangle
		{
			get { return this.GetHeaderLayout().Find(item => item.Part == HeaderPart.New).Bounds; }
		}

		/// <summary>What a click on the new tab button does: adds a tab, selects it and raises AfterNewTabButtonClicked.</summary>
		internal void OnNewTabButtonClick()
		{
			UltraTab tab = this.Tabs.Add(null, string.Empty);
			this.SelectedTab = tab;
			if (this.AfterNewTabButtonClicked != null)
				this.AfterNewTabButtonClicked(this, new TabEventArgs(tab));
			// The handler may name the tab, widening it: it is scrolled into view as named.
			this.EnsureTabVisible(tab);
			this.Invalidate();
		}

		/// <summary>A click on a tab selects it (on its close button: closes it); on a scroll button scrolls the tab row
		/// (by a tab, a page of tabs, to the first or last, or to the thumb track's point); on the tab list button lists
		/// the tabs; on the header's close button closes the selected tab; on a note page's ear turns to the previous or
		/// next tab; on the new tab button adds a tab.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			if (e.Button != MouseButtons.Left)
				return;
			System.Collections.Generic.List<UltraTab> visible = this.GetVisibleTabs();
			System.Collections.Generic.List<HeaderItem> layout = this.GetHeaderLayout();
			int page = Math.Max(1, layout.Count(item => item.Part == HeaderPart.Tab) - 1);
			int selectedIndex = visible.IndexOf(this.selectedTab);
			foreach (HeaderItem item in layout)
			{
				if (!item.Bounds.Contains(e.Location))
					continue;
				switch (item.Part)
				{
					case HeaderPart.Tab:
						if (this.HasCloseButton(item) && this.GetTabCloseBounds(item.Bounds).Contains(e.Location))
							this.CloseTab(item.Tab);
						else
						{
							this.SelectedTab = item.Tab;
							if (this.AllowTabMoving)
							{
								this.movingTab = item.Tab;
								this.movingFrom = e.Location;
							}
						}
						break;
					case HeaderPart.New:
						this.OnNewTabButtonClick();
						break;
					case HeaderPart.First:
						this.ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType.First, 0);
						break;
					case HeaderPart.PreviousPage:
						this.ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType.PreviousPage, this.firstTab - page);
						break;
					case HeaderPart.Previous when this.IsMultiRow:
						this.ScrollRows(Infragistics.Win.UltraWinTabs.ScrollType.Previous, this.firstRow - 1);
						break;
					case HeaderPart.Next when this.IsMultiRow:
						this.ScrollRows(Infragistics.Win.UltraWinTabs.ScrollType.Next, this.firstRow + 1);
						break;
					case HeaderPart.Previous:
						this.ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType.Previous, this.firstTab - 1);
						break;
					case HeaderPart.Next:
						this.ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType.Next, this.firstTab + 1);
						break;
					case HeaderPart.NextPage:
						this.ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType.NextPage, this.firstTab + page);
						break;
					case HeaderPart.Last:
						this.ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType.Last, visible.Count);
						break;
					case HeaderPart.Thumb:
						// A press on the thumb grabs it (dragging scrolls); beside it, pages toward the press.
						Rectangle thumb = this.GetThumbBounds(item.Bounds, layout.Count(other => other.Part == HeaderPart.Tab));
						if (thumb.Contains(e.Location))
						{
							this.thumbGrab = e.X - thumb.X;
							this.Capture = true;
						}
						else if (e.X < thumb.X)
							this.ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType.PreviousPage, this.firstTab - page);
						else
							this.ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType.NextPage, this.firstTab + page);
						break;
					case HeaderPart.TabList:
						this.ShowTabList(item.Bounds);
						break;
					case HeaderPart.Close:
						this.CloseTab(this.selectedTab);
						break;
					case HeaderPart.LeftEar:
						this.SelectedTab = visible[selectedIndex - 1];
						break;
					case HeaderPart.RightEar:
						this.SelectedTab = visible[selectedIndex + 1];
						break;
				}
				return;
			}
		}

		/// <summary>Where the dragged thumb was grabbed (from its left edge); -1 while no thumb is dragged.</summary>
		private int thumbGrab = -1;

		/// <summary>Dragging the thumb scrolls the tabs to the first tab its place stands for.</summary>
		private void DragThumb(int mouseX)
		{
			System.Collections.Generic.List<HeaderItem> layout = this.GetHeaderLayout();
			HeaderItem track = layout.Find(item => item.Part == HeaderPart.Thumb);
			int shown = layout.Count(item => item.Part == HeaderPart.Tab);
			int count = this.GetVisibleTabs().Count;
			if (track.Bounds.Width == 0 || count <= shown)
				return;
			int range = track.Bounds.Width - this.GetThumbBounds(track.Bounds, shown).Width;
			int first = range <= 0 ? 0 : (int)Math.Round((double)(mouseX - this.thumbGrab - track.Bounds.X) * (count - shown) / range);
			first = Math.Max(0, Math.Min(first, count - 1));
			if (first != this.firstTab)
				this.ScrollTabs(Infragistics.Win.UltraWinTabs.ScrollType.ThumbPosition, first);
		}

		/// <summary>The tab pressed while tabs may be moved: released over another tab, it moves to that tab's place.</summary>
		private UltraTab movingTab;
		private Point movingFrom;

		/// <summary>Moves the tab to the place of the other (TabMoving can cancel; TabMoved follows).</summary>
		private void MoveTab(UltraTab tab, UltraTab place)
		{
			TabMovingEventArgs moving = new TabMovingEventArgs(tab);
			if (this.TabMoving != null)
				this.TabMoving(this, moving);
			if (moving.Cancel)
				return;
			this.Tabs.Move(tab, this.Tabs.IndexOf(place));
			this.EnsureTabVisible(tab);
			this.Invalidate();
			if (this.TabMoved != null)
				this.TabMoved(this, new TabMovedEventArgs(tab));
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			UltraTab moving = this.movingTab;
			this.movingTab = null;
			if (moving != null && (Math.Abs(e.X - this.movingFrom.X) > SystemInformation.DragSize.Width || Math.Abs(e.Y - this.movingFrom.Y) > SystemInformation.DragSize.Height))
			{
				HeaderItem place = this.GetHeaderLayout().Find(item => item.Part == HeaderPart.Tab && item.Bounds.Contains(e.Location));
				if (place.Tab != null && place.Tab != moving)
					this.MoveTab(moving, place.Tab);
			}
			if (this.thumbGrab >= 0)
			{
				this.thumbGrab = -1;
				this.Capture = false;
			}
		}

		/// <summary>The tab under the mouse is hot tracked (its close button shows where the visibility asks); a grabbed thumb follows the mouse.</summary>
		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (this.thumbGrab >= 0 && e.Button == MouseButtons.Left)
			{
				this.DragThumb(e.X);
				return;
			}
			HeaderItem hot = this.GetHeaderLayout().Find(item => item.Part == HeaderPart.Tab && item.Bounds.Contains(e.Location));
			if (hot.Tab != this.hotTab)
			{
				this.hotTab = hot.Tab;
				this.Invalidate();
			}
		}

		protected override void OnMouseLeave(EventArgs e)
		{
			base.OnMouseLeave(e);
			if (this.hotTab != null)
			{
				this.hotTab = null;
				this.Invalidate();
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
			this.RaiseSelectedInInit();
		}

		private void RaiseSelectedInInit()
		{
			if (this.selectedInInit)
			{
				this.selectedInInit = false;
				if (this.SelectedTabChanged != null)
					this.SelectedTabChanged(this, new SelectedTabChangedEventArgs { Tab = this.selectedTab });
			}
		}
		/// <summary>Batches changes until EndUpdate (the stand-in lays out at once, so nothing is held).</summary>
		public void BeginUpdate()
		{
		}

		public void EndUpdate()
		{
			this.ShowSelectedPage();
		}

		private int tabsPerRowValue;
		public int TabsPerRow
		{
			get { return this.tabsPerRowValue; }
			set
			{
				this.tabsPerRowValue = value;
				this.OnHeaderChanged();
			}
		}
		private int maxVisibleTabRowsValue;

		/// <summary>The most rows of tabs a multi-row layout shows (0: all); the rest scroll, the selected tab's row in view.</summary>
		public int MaxVisibleTabRows
		{
			get { return this.maxVisibleTabRowsValue; }
			set
			{
				this.maxVisibleTabRowsValue = value;
				this.OnHeaderChanged();
			}
		}
		private DefaultableInteger interRowSpacingValue;

		/// <summary>The space between the rows of a multi-row layout.</summary>
		public DefaultableInteger InterRowSpacing
		{
			get { return this.interRowSpacingValue; }
			set
			{
				this.interRowSpacingValue = value;
				this.OnHeaderChanged();
			}
		}

		private System.Drawing.Size tabPaddingValue;

		/// <summary>The space around a tab's caption, each side.</summary>
		public System.Drawing.Size TabPadding
		{
			get { return this.tabPaddingValue; }
			set
			{
				this.tabPaddingValue = value;
				this.OnHeaderChanged();
			}
		}

		private Rectangle? tabHeaderAreaRect;
		private TabManager tabManager;
		private KeyActionMappingsBase keyActionMappings;

		private TabOrientation tabOrientation;

		/// <summary>The side the tabs show on; a change lays the control out again.</summary>
		public TabOrientation TabOrientation
		{
			get { return this.tabOrientation; }
			set
			{
				this.tabOrientation = value;
				this.OnTabOrientationChanged();
			}
		}

		/// <summary>Blank 10 by 10 images until set.</summary>
		public Image NotePageEarMarkTopLeft { get; set; } = new Bitmap(10, 10);
		public Image NotePageEarMarkTopRight { get; set; } = new Bitmap(10, 10);

		/// <summary>The tabs that are visible, in order.</summary>
		public VisibleTabsCollection VisibleTabs
		{
			get { return new VisibleTabsCollection(this.GetVisibleTabs()); }
		}

		/// <summary>The rectangle set, else a 22 pixel strip along the top of the client area.</summary>
		public Rectangle TabHeaderAreaRect
		{
			get { return this.tabHeaderAreaRect ?? new Rectangle(0, 0, this.ClientSize.Width, 22); }
			set { this.tabHeaderAreaRect = value; }
		}

		internal TabManager TabManager
		{
			get { return this.tabManager ?? (this.tabManager = new TabManager()); }
		}

		internal KeyActionMappingsBase KeyActionMappings
		{
			get { return this.keyActionMappings ?? (this.keyActionMappings = new KeyActionMappings()); }
		}

		/// <summary>The stand-in keeps no control states.</summary>
		internal long CurrentState
		{
			get { return 0; }
		}

		internal bool IsDesignMode
		{
			get { return this.DesignMode; }
		}

		internal bool InternalSetFocus()
		{
			return this.Focus();
		}

		/// <summary>No appearances in the stand-in: nothing is resolved.</summary>
		internal void ResolveClientAreaAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
		}
	}
}
