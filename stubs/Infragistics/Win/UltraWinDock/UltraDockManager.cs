// Stand-in for the vendor control library (not its code): a dock manager: its dock areas are the docking area controls of its host (made for areas added in code); it lays out their dockable windows (split or tabbed as the panes say), pins, closes, floats and moves panes, keeps its settings (raising PropertyChanged) and saves/loads the layout as XML or binary.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Xml;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinDock
{
	public partial class UltraDockManager : Component, ISupportInitialize
	{
		private readonly DockAreasCollection dockAreas;
		private readonly DockableGroupSettings defaultGroupSettings = new DockableGroupSettings();
		private readonly DockablePaneSettings defaultPaneSettings = new DockablePaneSettings();
		private readonly Dictionary<DockAreaPane, WindowDockingArea> areaControls = new Dictionary<DockAreaPane, WindowDockingArea>();
		private readonly Dictionary<DockableControlPane, Form> floatingForms = new Dictionary<DockableControlPane, Form>();
		private bool initializing;
		private bool layingOut;
		private DockableControlPane activePane;
		private DockableControlPane flyoutPane;

		public event CancelablePaneEventHandler BeforeToggleDockState;
		public event PaneEventHandler AfterToggleDockState;
		public event CancelablePaneEventHandler BeforeDockChangeStart;
		public event BeforeDockChangeEventHandler BeforeDockChange;
		public event PaneEventHandler AfterDockChange;
		public event CancelablePaneButtonEventHandler BeforePaneButtonClick;
		public event PaneButtonEventHandler AfterPaneButtonClick;
		public event InitializePaneEventHandler InitializePane;
		public event ControlPaneEventHandler PaneActivate;
		public event ControlPaneEventHandler PaneDeactivate;
		public event PropertyChangedEventHandler PropertyChanged;
		public event UIElementEventHandler MouseEnterElement;
		public event UIElementEventHandler MouseLeaveElement;

		public UltraDockManager()
		{
			this.dockAreas = new DockAreasCollection(this);
			this.defaultGroupSettings.Changed = (settings, id) => this.OnPropertyChanged(PropertyIds.DefaultGroupSettings, new PropChangeInfo(settings, id));
			this.defaultPaneSettings.Changed = (settings, id) => this.OnPropertyChanged(PropertyIds.DefaultPaneSettings, new PropChangeInfo(settings, id));
		}

		public UltraDockManager(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public DockAreasCollection DockAreas
		{
			get { return this.dockAreas; }
		}

		public Control HostControl { get; set; }
		public Color ImageTransparentColor { get; set; }
		public ImageList ImageList { get; set; }

		public DockableGroupSettings DefaultGroupSettings
		{
			get { return this.defaultGroupSettings; }
		}

		public DockablePaneSettings DefaultPaneSettings
		{
			get { return this.defaultPaneSettings; }
		}

		private WindowStyle windowStyle;
		private UIElementButtonStyle captionButtonStyle;
		private DragWindowStyle dragWindowStyle;
		private bool showDisabledButtons = true;
		private bool showCloseButton = true;
		private bool showMaximizeButton = true;
		private bool showMinimizeButton = true;
		private bool showPinButton = true;
		private DefaultableBoolean useOsThemes;
		private AlphaBlendMode alphaBlendMode;
		private DockAreaLayoutStyle layoutStyle;

		public WindowStyle WindowStyle
		{
			get { return this.windowStyle; }
			set { this.Set(ref this.windowStyle, value, PropertyIds.WindowStyle); }
		}

		public UIElementButtonStyle CaptionButtonStyle
		{
			get { return this.captionButtonStyle; }
			set { this.Set(ref this.captionButtonStyle, value, PropertyIds.CaptionButtonStyle); }
		}

		public DragWindowStyle DragWindowStyle
		{
			get { return this.dragWindowStyle; }
			set { this.Set(ref this.dragWindowStyle, value, PropertyIds.DragWindowStyle); }
		}

		/// <summary>Whether buttons a pane does not allow are drawn disabled (else they are left out).</summary>
		public bool ShowDisabledButtons
		{
			get { return this.showDisabledButtons; }
			set { this.Set(ref this.showDisabledButtons, value, PropertyIds.ShowDisabledButtons); }
		}

		public bool ShowCloseButton
		{
			get { return this.showCloseButton; }
			set { this.Set(ref this.showCloseButton, value, PropertyIds.ShowCloseButton); }
		}

		/// <summary>Kept (the stand-in's captions have no maximize button).</summary>
		public bool ShowMaximizeButton
		{
			get { return this.showMaximizeButton; }
			set { this.Set(ref this.showMaximizeButton, value, PropertyIds.ShowMaximizeButton); }
		}

		/// <summary>Kept (the stand-in's captions have no minimize button).</summary>
		public bool ShowMinimizeButton
		{
			get { return this.showMinimizeButton; }
			set { this.Set(ref this.showMinimizeButton, value, PropertyIds.ShowMinimizeButton); }
		}

		public bool ShowPinButton
		{
			get { return this.showPinButton; }
			set { this.Set(ref this.showPinButton, value, PropertyIds.ShowPinButton); }
		}

		public DefaultableBoolean UseOsThemes
		{
			get { return this.useOsThemes; }
			set { this.Set(ref this.useOsThemes, value, PropertyIds.UseOsThemes); }
		}

		public AlphaBlendMode AlphaBlendMode
		{
			get { return this.alphaBlendMode; }
			set { this.Set(ref this.alphaBlendMode, value, PropertyIds.AlphaBlendMode); }
		}

		public DockAreaLayoutStyle LayoutStyle
		{
			get { return this.layoutStyle; }
			set { this.Set(ref this.layoutStyle, value, PropertyIds.LayoutStyle); }
		}

		private void Set<T>(ref T field, T value, PropertyIds id)
		{
			if (EqualityComparer<T>.Default.Equals(field, value))
				return;
			field = value;
			this.OnPropertyChanged(id, null);
		}

		/// <summary>Raises PropertyChanged with the manager as the source (and the settings object's notice as its trigger), then redraws the windows.</summary>
		private void OnPropertyChanged(PropertyIds id, PropChangeInfo trigger)
		{
			this.InvalidateWindows();
			PropertyChangedEventHandler handler = this.PropertyChanged;
			if (handler != null)
				handler(this, new PropertyChangedEventArgs(new PropChangeInfo(this, id, trigger)));
		}

		/// <summary>The pane that was last activated.</summary>
		public DockableControlPane ActivePane
		{
			get { return this.activePane; }
		}

		public bool CompressUnpinnedTabs { get; set; }

		/// <summary>True: each pane's caption shows a menu button (Floating, Dockable, Auto Hide, Hide); a change redraws the captions.</summary>
		public DefaultableBoolean ShowMenuButton
		{
			get { return this.showMenuButton; }
			set
			{
				this.showMenuButton = value;
				this.InvalidateWindows();
			}
		}

		private DefaultableBoolean showMenuButton;

		public Infragistics.Win.UltraWinTabs.TabStyle UnpinnedTabStyle { get; set; }

		/// <summary>The control pane that shows the control (null for none).</summary>
		public DockableControlPane PaneFromControl(Control control)
		{
			return this.ControlPanes.Cast<DockableControlPane>().FirstOrDefault(p => p.Control == control);
		}

		/// <summary>The control panes of every dock area, area by area.</summary>
		public DockableControlPanesCollection ControlPanes
		{
			get { return new DockableControlPanesCollection(this.dockAreas.SelectMany(a => a.ControlPanes).ToList()); }
		}

		private IEnumerable<DockablePaneBase> AllPanes
		{
			get
			{
				List<DockablePaneBase> all = new List<DockablePaneBase>();
				foreach (DockAreaPane area in this.dockAreas)
					AddPanes(area, all);
				return all;
			}
		}

		private static void AddPanes(DockablePaneBase pane, List<DockablePaneBase> all)
		{
			all.Add(pane);
			DockableGroupPane group = pane as DockableGroupPane;
			if (group != null)
				foreach (DockablePaneBase child in group.Panes)
					AddPanes(child, all);
		}

		public void BeginInit()
		{
			this.initializing = true;
		}

		/// <summary>Finds the host's docking areas and windows, raises InitializePane for each control pane and lays the panes out.</summary>
		public void EndInit()
		{
			this.initializing = false;
			this.Attach();
			foreach (DockableControlPane pane in this.ControlPanes)
				this.OnInitializePane(pane);
			this.PerformLayout();
		}

		private void OnInitializePane(DockableControlPane pane)
		{
			InitializePaneEventHandler handler = this.InitializePane;
			if (handler != null)
				handler(this, new InitializePaneEventArgs(pane));
		}

		private IEnumerable<T> HostControls<T>() where T : Control
		{
			return this.HostControl == null ? Enumerable.Empty<T>() : this.HostControl.Controls.OfType<T>();
		}

		internal AutoHideControl AutoHideControl
		{
			get { return this.HostControls<AutoHideControl>().FirstOrDefault(c => c.Owner == this); }
		}

		/// <summary>Maps each dock area to the docking area control holding its windows (or, for an area whose panes are all unpinned, a free one on its side; an added area, the one made for it); the windows then take the caption's room.</summary>
		private void Attach(DockAreaPane added = null, WindowDockingArea made = null)
		{
			this.areaControls.Clear();
			if (made != null)
				this.areaControls[added] = made;
			List<WindowDockingArea> areas = this.HostControls<WindowDockingArea>().Where(a => a.Owner == this || a.Owner == null).ToList();
			foreach (DockAreaPane area in this.dockAreas)
			{
				WindowDockingArea control = area.ControlPanes.Select(p => p.DockableWindow).Where(w => w != null).Select(w => w.Parent as WindowDockingArea).FirstOrDefault(a => a != null);
				if (control != null && !this.areaControls.ContainsValue(control))
				{
					this.areaControls[area] = control;
					// A docking area control holding the area's windows but not on the host (the designer left it out) is put there: the manager hosts its areas.
					if (control.Parent == null && this.HostControl != null)
					{
						this.HostControl.Controls.Add(control);
						MdiClient client = this.HostControl.Controls.OfType<MdiClient>().FirstOrDefault();
						if (client != null)
							this.HostControl.Controls.SetChildIndex(control, this.HostControl.Controls.IndexOf(client));
					}
				}
			}
			// The other areas take free docking area controls: first each one on its own side, then any left.
			foreach (bool sameSide in new[] { true, false })
				foreach (DockAreaPane area in this.dockAreas.Where(a => !this.areaControls.ContainsKey(a)).ToList())
				{
					DockStyle side = SideOf(area.DockedLocation, area.Key);
					WindowDockingArea free = areas.FirstOrDefault(a => !this.areaControls.ContainsValue(a) && (!sameSide || a.Dock == side));
					if (free != null)
						this.areaControls[area] = free;
				}
			foreach (DockableControlPane pane in this.ControlPanes)
			{
				DockableWindow window = pane.DockableWindow;
				if (window == null)
					continue;
				window.Owner = this;
				window.Dock = DockStyle.None;
				pane.Control.Dock = DockStyle.Fill;
			}
			foreach (WindowDockingArea area in this.areaControls.Values)
			{
				area.Owner = this;
				// An area filling the host's rest is docked after those on its edges, so that an edge area shown later takes its room from it.
				if (area.Dock == DockStyle.Fill)
					area.BringToFront();
			}
		}

		/// <summary>A dock area added after initialization: a docking area control on its side of the host and a window for each control pane, which takes the pane's control; InitializePane for each, then the layout.</summary>
		internal void OnDockAreaAdded(DockAreaPane area)
		{
			if (this.initializing || this.HostControl == null)
				return;
			WindowDockingArea control = null;
			if (!area.ControlPanes.Any(p => p.DockableWindow != null))
			{
				control = new WindowDockingArea { Owner = this, Dock = SideOf(area.DockedLocation, null) };
				foreach (DockableControlPane pane in area.ControlPanes.Where(p => p.Control != null))
				{
					DockableWindow window = new DockableWindow { Owner = this };
					window.Controls.Add(pane.Control);
					control.Controls.Add(window);
				}
				this.SizeAreaControl(control, area.Size);
				// Innermost of the controls docked to an edge (inside bars and unpinned tab areas), beside what fills the host.
				Control inner = this.HostControls<Control>().FirstOrDefault(c => c.Dock != DockStyle.None && c.Dock != DockStyle.Fill);
				int index = inner != null ? this.HostControl.Controls.IndexOf(inner) : -1;
				this.HostControl.Controls.Add(control);
				if (index >= 0)
					this.HostControl.Controls.SetChildIndex(control, index);
			}
			this.Attach(area, control);
			foreach (DockableControlPane pane in area.ControlPanes)
				this.OnInitializePane(pane);
			this.PerformLayout();
		}

		/// <summary>A dock area's size set in code sizes its docking area control (its width on the left or right, its height at the top or bottom).</summary>
		internal void OnDockAreaSized(DockAreaPane area)
		{
			WindowDockingArea control = this.GetAreaControl(area);
			if (control != null && !this.initializing)
				this.SizeAreaControl(control, area.Size);
		}

		private void SizeAreaControl(WindowDockingArea control, Size size)
		{
			if (control.Dock == DockStyle.Left || control.Dock == DockStyle.Right)
				control.Width = size.Width > 0 ? size.Width : 200;
			else if (control.Dock == DockStyle.Top || control.Dock == DockStyle.Bottom)
				control.Height = size.Height > 0 ? size.Height : 150;
		}

		private static DockStyle SideOf(DockedLocation location, string key)
		{
			switch (location)
			{
				case DockedLocation.DockedLeft: return DockStyle.Left;
				case DockedLocation.DockedRight: return DockStyle.Right;
				case DockedLocation.DockedTop: return DockStyle.Top;
				case DockedLocation.DockedBottom: return DockStyle.Bottom;
				default: return DockStyle.Fill;
			}
		}

		/// <summary>The dock area a docking area control shows.</summary>
		internal DockAreaPane GetDockArea(WindowDockingArea control)
		{
			return this.areaControls.Where(p => p.Value == control).Select(p => p.Key).FirstOrDefault();
		}

		internal WindowDockingArea GetAreaControl(DockAreaPane area)
		{
			WindowDockingArea control;
			return area != null && this.areaControls.TryGetValue(area, out control) ? control : null;
		}

		/// <summary>The control pane shown in the window.</summary>
		internal DockableControlPane GetPane(DockableWindow window)
		{
			return this.ControlPanes.FirstOrDefault(p => p.Control != null && p.Control.Parent == window);
		}

		/// <summary>The unpinned, open panes docked on the side of the tab area.</summary>
		internal List<DockableControlPane> GetUnpinnedPanes(UnpinnedTabArea tabArea)
		{
			return this.ControlPanes.Where(p => !p.Pinned && !p.Closed && !p.IsFloating && SideOf(p.DockAreaPane.DockedLocation, null) == tabArea.Dock).ToList();
		}

		/// <summary>Lays out every dock area: its shown panes split or tabbed by their groups; unpinned panes go to the auto-hide control (shown as tabs on their side), closed ones are hidden.</summary>
		public void PerformLayout()
		{
			if (this.initializing || this.layingOut || this.HostControl == null)
				return;
			this.layingOut = true;
			try
			{
				this.AddUnpinnedControls();
				AutoHideControl autoHide = this.AutoHideControl;
				foreach (DockableControlPane pane in this.ControlPanes)
				{
					DockableWindow window = pane.DockableWindow;
					Form floatingForm = this.GetFloatingForm(pane);
					if (floatingForm != null)
						floatingForm.Visible = !pane.Closed;
					if (window == null || pane.IsFloating)
						continue;
					if (!pane.Pinned && autoHide != null && window.Parent != autoHide)
						autoHide.Controls.Add(window);
					window.Visible = false;
				}
				// The tab areas are sized first, so that the dock areas are laid out in the room they leave.
				foreach (UnpinnedTabArea tabArea in this.HostControls<UnpinnedTabArea>().Where(t => t.Owner == this))
				{
					int size = this.GetUnpinnedPanes(tabArea).Count > 0 ? tabArea.Thickness : 0;
					if (tabArea.Dock == DockStyle.Left || tabArea.Dock == DockStyle.Right)
						tabArea.Width = size;
					else
						tabArea.Height = size;
					tabArea.Invalidate();
				}
				// The areas are shown or hidden first, so that each is laid out in the room the others leave.
				foreach (KeyValuePair<DockAreaPane, WindowDockingArea> entry in this.areaControls)
					entry.Value.Visible = entry.Key.IsShownDocked;
				foreach (KeyValuePair<DockAreaPane, WindowDockingArea> entry in this.areaControls)
				{
					WindowDockingArea control = entry.Value;
					control.TabStrips.Clear();
					if (entry.Key.IsShownDocked)
						this.LayoutPane(control, entry.Key, control.ClientRectangle);
					control.Invalidate();
				}
				if (this.flyoutPane != null && (this.flyoutPane.Pinned || this.flyoutPane.Closed || this.flyoutPane.IsFloating))
					this.flyoutPane = null;
				this.LayoutFlyout(autoHide);
			}
			finally
			{
				this.layingOut = false;
			}
		}

		/// <summary>
		/// A host that lacks an unpinned tab area on the side of an unpinned pane, or the auto-hide control, gets one, as it gets a
		/// missing docking area: a tab area just outside the docking areas.
		/// </summary>
		private void AddUnpinnedControls()
		{
			List<DockStyle> sides = this.ControlPanes.Where(p => !p.Pinned && !p.Closed && !p.IsFloating).Select(p => SideOf(p.DockAreaPane.DockedLocation, null)).Where(s => s != DockStyle.Fill).Distinct().ToList();
			if (sides.Count == 0)
				return;
			foreach (DockStyle side in sides.Where(s => !this.HostControls<UnpinnedTabArea>().Any(t => t.Owner == this && t.Dock == s)))
			{
				int index = this.HostControls<WindowDockingArea>().Where(a => a.Owner == this).Select(a => this.HostControl.Controls.IndexOf(a)).DefaultIfEmpty(-1).Max() + 1;
				UnpinnedTabArea tabArea = new UnpinnedTabArea { Owner = this, Dock = side };
				this.HostControl.Controls.Add(tabArea);
				this.HostControl.Controls.SetChildIndex(tabArea, index);
			}
			if (this.AutoHideControl == null)
				this.HostControl.Controls.Add(new AutoHideControl { Owner = this, Visible = false });
		}

		private void LayoutPane(WindowDockingArea control, DockablePaneBase pane, Rectangle rect)
		{
			DockableControlPane controlPane = pane as DockableControlPane;
			if (controlPane != null)
			{
				DockableWindow window = controlPane.DockableWindow;
				if (window == null)
					return;
				if (window.Parent != control)
					control.Controls.Add(window);
				ShowWindow(window, rect);
				window.Invalidate();
				return;
			}

			DockableGroupPane group = (DockableGroupPane)pane;
			List<DockablePaneBase> shown = group.Panes.Where(p => p.IsShownDocked).ToList();
			if (shown.Count == 0)
				return;
			ChildPaneStyle style = group.ChildPaneStyle;
			if (style == ChildPaneStyle.TabGroup || style == ChildPaneStyle.SlidingGroup)
			{
				DockablePaneBase selected = group.SelectedTabIndex >= 0 && group.SelectedTabIndex < group.Panes.Count && group.Panes[group.SelectedTabIndex].IsShownDocked
					? group.Panes[group.SelectedTabIndex] : shown[0];
				if (shown.Count > 1)
				{
					Rectangle strip = new Rectangle(rect.X, rect.Bottom - control.TabStripHeight, rect.Width, control.TabStripHeight);
					control.TabStrips.Add(new DockTabStrip(strip, group, shown, selected, control.Font));
					rect.Height = Math.Max(0, rect.Height - control.TabStripHeight);
				}
				this.LayoutPane(control, selected, rect);
				return;
			}

			bool sideBySide = style == ChildPaneStyle.HorizontalSplit
				|| (style == ChildPaneStyle.Default && (control.Dock == DockStyle.Top || control.Dock == DockStyle.Bottom));
			const int gap = 3;
			int total = (sideBySide ? rect.Width : rect.Height) - gap * (shown.Count - 1);
			int offset = 0;
			for (int i = 0; i < shown.Count; i++)
			{
				int extent = i == shown.Count - 1 ? total - (total / shown.Count) * i : total / shown.Count;
				Rectangle part = sideBySide
					? new Rectangle(rect.X + offset, rect.Y, Math.Max(0, extent), rect.Height)
					: new Rectangle(rect.X, rect.Y + offset, rect.Width, Math.Max(0, extent));
				this.LayoutPane(control, shown[i], part);
				offset += extent + gap;
			}
		}

		/// <summary>Shows the window, then resizes it to the bounds: under Mono a list view laid out while hidden (its items changed) or sized in a hidden parent keeps its column headers unmapped until it is resized while shown.</summary>
		private static void ShowWindow(DockableWindow window, Rectangle bounds)
		{
			window.Visible = true;
			if (window.Size == bounds.Size)
				window.Height = Math.Max(0, bounds.Height - 1);
			window.Bounds = bounds;
		}

		/// <summary>Shows the flown-out pane's window in the auto-hide control beside its tab area.</summary>
		private void LayoutFlyout(AutoHideControl autoHide)
		{
			if (autoHide == null)
				return;
			DockableControlPane pane = this.flyoutPane;
			UnpinnedTabArea tabArea = pane == null ? null : this.HostControls<UnpinnedTabArea>().FirstOrDefault(t => t.Owner == this && t.Dock == SideOf(pane.DockAreaPane.DockedLocation, null));
			if (pane == null || pane.DockableWindow == null || tabArea == null)
			{
				autoHide.Visible = false;
				return;
			}
			Size client = this.HostControl.ClientSize;
			int width = pane.FlyoutSize.Width > 0 ? pane.FlyoutSize.Width : Math.Max(150, pane.Size.Width);
			int height = pane.FlyoutSize.Height > 0 ? pane.FlyoutSize.Height : Math.Max(100, pane.Size.Height);
			Rectangle bounds;
			switch (tabArea.Dock)
			{
				case DockStyle.Left: bounds = new Rectangle(tabArea.Right, tabArea.Top, width, tabArea.Height); break;
				case DockStyle.Right: bounds = new Rectangle(tabArea.Left - width, tabArea.Top, width, tabArea.Height); break;
				case DockStyle.Top: bounds = new Rectangle(tabArea.Left, tabArea.Bottom, tabArea.Width, height); break;
				default: bounds = new Rectangle(tabArea.Left, tabArea.Top - height, tabArea.Width, height); break;
			}
			// The pane slides out beside the other sides' tabs, leaving them free to click.
			foreach (UnpinnedTabArea other in this.HostControls<UnpinnedTabArea>().Where(t => t.Owner == this && t != tabArea && t.Visible && t.Bounds.IntersectsWith(bounds)))
				switch (other.Dock)
				{
					case DockStyle.Top: bounds = Rectangle.FromLTRB(bounds.Left, other.Bottom, bounds.Right, bounds.Bottom); break;
					case DockStyle.Bottom: bounds = Rectangle.FromLTRB(bounds.Left, bounds.Top, bounds.Right, other.Top); break;
					case DockStyle.Left: bounds = Rectangle.FromLTRB(other.Right, bounds.Top, bounds.Right, bounds.Bottom); break;
					case DockStyle.Right: bounds = Rectangle.FromLTRB(bounds.Left, bounds.Top, other.Left, bounds.Bottom); break;
				}
			autoHide.Dock = DockStyle.None;
			autoHide.Bounds = Rectangle.Intersect(bounds, new Rectangle(Point.Empty, client));
			DockableWindow window = pane.DockableWindow;
			// Put in afresh: under Mono a window hidden and shown again in the same parent stays unmapped (blank).
			if (window.Parent == autoHide)
				autoHide.Controls.Remove(window);
			autoHide.Visible = true;
			autoHide.BringToFront();
			autoHide.Controls.Add(window);
			ShowWindow(window, autoHide.ClientRectangle);
		}

		/// <summary>Slides the unpinned pane out (or back in when it is out).</summary>
		public void ToggleFlyout(DockableControlPane pane)
		{
			this.flyoutPane = this.flyoutPane == pane ? null : pane;
			this.PerformLayout();
		}

		/// <summary>The unpinned pane that is slid out, or null.</summary>
		public DockableControlPane FlyoutPane
		{
			get { return this.flyoutPane; }
		}

		internal void OnPaneStateChanged(DockableControlPane pane)
		{
			this.PerformLayout();
		}

		private void InvalidateWindows()
		{
			foreach (DockableControlPane pane in this.ControlPanes)
				if (pane.DockableWindow != null)
					pane.DockableWindow.Invalidate();
			// The docking areas draw the tab groups' tabs (their sizing may have changed).
			foreach (WindowDockingArea area in this.areaControls.Values)
				area.Invalidate();
		}

		public void PinAll()
		{
			foreach (DockableControlPane pane in this.ControlPanes)
				pane.Pinned = true;
		}

		/// <summary>Unpins the docked panes (floating ones stay as they are).</summary>
		public void UnpinAll()
		{
			foreach (DockableControlPane pane in this.ControlPanes.Where(p => !p.IsFloating))
				pane.Pinned = false;
		}

		/// <summary>Closes every pane.</summary>
		public void HideAll()
		{
			foreach (DockableControlPane pane in this.ControlPanes)
				pane.Closed = true;
		}

		/// <summary>Shows every closed pane again (the argument is kept for the signature; the stand-in activates none).</summary>
		public void ShowAll(bool activate)
		{
			foreach (DockableControlPane pane in this.ControlPanes)
				pane.Closed = false;
		}

		public void ShowAll()
		{
			this.ShowAll(false);
		}

		private bool Resolve(DockablePaneBase pane, Func<DockablePaneSettings, DefaultableBoolean> setting)
		{
			for (DockablePaneBase p = pane; p != null; p = p.Parent)
			{
				DefaultableBoolean value = setting(p.Settings);
				if (value == DefaultableBoolean.Default && p is DockableGroupPane)
					value = setting(((DockableGroupPane)p).DefaultPaneSettings);
				if (value != DefaultableBoolean.Default)
					return value == DefaultableBoolean.True;
			}
			return setting(this.defaultPaneSettings) != DefaultableBoolean.False;
		}

		internal bool AllowsClose(DockablePaneBase pane)
		{
			return this.Resolve(pane, s => s.AllowClose);
		}

		internal bool AllowsPin(DockablePaneBase pane)
		{
			return this.Resolve(pane, s => s.AllowPin);
		}

		internal bool AllowsDragging(DockablePaneBase pane)
		{
			return this.Resolve(pane, s => s.AllowDragging);
		}

		internal PaneDoubleClickAction GetDoubleClickAction(DockablePaneBase pane)
		{
			for (DockablePaneBase p = pane; p != null; p = p.Parent)
			{
				if (p.Settings.DoubleClickAction != PaneDoubleClickAction.Default)
					return p.Settings.DoubleClickAction;
				DockableGroupPane group = p as DockableGroupPane;
				if (group != null && group.DefaultPaneSettings.DoubleClickAction != PaneDoubleClickAction.Default)
					return group.DefaultPaneSettings.DoubleClickAction;
			}
			return this.defaultPaneSettings.DoubleClickAction;
		}

		/// <summary>A click on a caption button: BeforePaneButtonClick (which may cancel it), the button's action (close the pane, or toggle its pinned state; for the whole tab group where its close or pin button behavior says so), AfterPaneButtonClick.</summary>
		public void PerformPaneButtonClick(DockableControlPane pane, PaneButton button)
		{
			CancelablePaneButtonEventArgs before = new CancelablePaneButtonEventArgs(pane, button);
			if (this.BeforePaneButtonClick != null)
				this.BeforePaneButtonClick(this, before);
			if (before.Cancel)
				return;
			List<DockableControlPane> panes = this.ButtonPanes(pane, button);
			if (button == PaneButton.Close)
				panes.ForEach(p => p.Close());
			else if (button == PaneButton.Pin)
			{
				if (panes.Contains(this.flyoutPane))
					this.flyoutPane = null;
				bool pinned = !pane.Pinned;
				panes.ForEach(p => p.Pinned = pinned);
			}
			if (this.AfterPaneButtonClick != null)
				this.AfterPaneButtonClick(this, new PaneButtonEventArgs(pane, button));
		}

		/// <summary>The panes a close or pin button acts on: the docked panes of a docked pane's tab group where the group's (else the manager's) CloseTabGroup or PinTabGroup says so, else the pane alone.</summary>
		private List<DockableControlPane> ButtonPanes(DockableControlPane pane, PaneButton button)
		{
			DockableGroupPane group = pane.Parent;
			if (pane.IsFloating || group == null || (group.ChildPaneStyle != ChildPaneStyle.TabGroup && group.ChildPaneStyle != ChildPaneStyle.SlidingGroup))
				return new List<DockableControlPane> { pane };
			CloseButtonBehavior close = group.GroupSettings.CloseButtonBehavior != CloseButtonBehavior.Default ? group.GroupSettings.CloseButtonBehavior : this.defaultGroupSettings.CloseButtonBehavior;
			PinButtonBehavior pin = group.GroupSettings.PinButtonBehavior != PinButtonBehavior.Default ? group.GroupSettings.PinButtonBehavior : this.defaultGroupSettings.PinButtonBehavior;
			bool wholeGroup = button == PaneButton.Close ? close == CloseButtonBehavior.CloseTabGroup : pin == PinButtonBehavior.PinTabGroup;
			return wholeGroup ? group.ControlPanes.Where(p => !p.IsFloating).ToList() : new List<DockableControlPane> { pane };
		}

		/// <summary>Floats a docked pane in a window of its own, or docks a floating one back: BeforeToggleDockState (which may cancel it), then AfterToggleDockState.</summary>
		public bool ToggleDockState(DockableControlPane pane)
		{
			CancelablePaneEventArgs before = new CancelablePaneEventArgs(pane);
			if (this.BeforeToggleDockState != null)
				this.BeforeToggleDockState(this, before);
			if (before.Cancel)
				return false;
			this.SetFloating(pane, !pane.IsFloating);
			if (this.AfterToggleDockState != null)
				this.AfterToggleDockState(this, new PaneEventArgs(pane));
			return true;
		}

		private void SetFloating(DockableControlPane pane, bool floating)
		{
			DockableWindow window = pane.DockableWindow;
			if (window == null || pane.IsFloating == floating)
				return;
			if (floating)
			{
				Form form = new Form
				{
					FormBorderStyle = FormBorderStyle.SizableToolWindow,
					ShowInTaskbar = false,
					StartPosition = FormStartPosition.Manual,
					Text = pane.Text,
					ClientSize = window.Visible && window.Width > 0 ? window.Size : new Size(Math.Max(200, pane.Size.Width), Math.Max(150, pane.Size.Height)),
				};
				Point location = window.Visible && window.Parent != null ? window.Parent.PointToScreen(window.Location) : (this.HostControl != null ? this.HostControl.PointToScreen(new Point(40, 40)) : Point.Empty);
				form.Location = location;
				pane.IsFloating = true;
				window.Dock = DockStyle.Fill;
				form.Controls.Add(window);
				window.Visible = true;
				this.floatingForms[pane] = form;
				form.FormClosing += (sender, e) =>
				{
					// The floating window's close box closes the pane, as the pane's close button does; the layout then hides the window (it is kept, to show the pane again).
					if (pane.IsFloating)
					{
						e.Cancel = true;
						if (this.AllowsClose(pane))
							this.PerformPaneButtonClick(pane, PaneButton.Close);
					}
				};
				Form hostForm = this.HostControl != null ? this.HostControl.FindForm() : null;
				if (hostForm != null)
					form.Owner = hostForm;
				form.Show();
			}
			else
			{
				pane.IsFloating = false;
				window.Dock = DockStyle.None;
				Form form;
				if (this.floatingForms.TryGetValue(pane, out form))
				{
					this.floatingForms.Remove(pane);
					WindowDockingArea home = this.GetAreaControl(pane.DockAreaPane);
					if (home != null)
						home.Controls.Add(window);
					form.Close();
					form.Dispose();
				}
			}
			this.PerformLayout();
		}

		/// <summary>The window a floating pane shows in, or null.</summary>
		public Form GetFloatingForm(DockableControlPane pane)
		{
			Form form;
			return this.floatingForms.TryGetValue(pane, out form) ? form : null;
		}

		/// <summary>Asked when a pane's caption starts being dragged: BeforeDockChangeStart may cancel the drag.</summary>
		internal bool OnDragStart(DockablePaneBase pane)
		{
			CancelablePaneEventArgs e = new CancelablePaneEventArgs(pane);
			if (this.BeforeDockChangeStart != null)
				this.BeforeDockChangeStart(this, e);
			return !e.Cancel;
		}

		/// <summary>Moves the pane into the group at the index: BeforeDockChange (which may cancel the move), then AfterDockChange. False when cancelled.</summary>
		public bool MovePane(DockablePaneBase pane, DockableGroupPane newParent, int index)
		{
			BeforeDockChangeEventArgs before = new BeforeDockChangeEventArgs(pane, newParent, index);
			if (this.BeforeDockChange != null)
				this.BeforeDockChange(this, before);
			if (before.Cancel)
				return false;
			foreach (DockableControlPane controlPane in pane.ControlPanes)
				this.SetFloating(controlPane, false);
			newParent.Panes.Insert(index, pane);
			DockableGroupPane group = newParent;
			group.SelectedTabIndex = group.Panes.IndexOf(pane);
			this.PerformLayout();
			if (this.AfterDockChange != null)
				this.AfterDockChange(this, new PaneEventArgs(pane));
			return true;
		}

		/// <summary>Focus entered the pane's window: PaneDeactivate for the pane active before, then PaneActivate.</summary>
		internal void OnPaneEntered(DockableControlPane pane)
		{
			if (pane == null || pane == this.activePane)
				return;
			DockableControlPane previous = this.activePane;
			this.activePane = pane;
			if (previous != null && this.PaneDeactivate != null)
				this.PaneDeactivate(this, new ControlPaneEventArgs(previous));
			if (this.PaneActivate != null)
				this.PaneActivate(this, new ControlPaneEventArgs(pane));
			this.InvalidateWindows();
		}

		internal void OnMouseEnterElement(UIElement element)
		{
			if (this.MouseEnterElement != null)
				this.MouseEnterElement(this, new UIElementEventArgs(element));
		}

		internal void OnMouseLeaveElement(UIElement element)
		{
			if (this.MouseLeaveElement != null)
				this.MouseLeaveElement(this, new UIElementEventArgs(element));
		}

		// Layout persistence: the settings, each group's selected tab and each control pane's place and state.
		private XmlDocument CreateLayout()
		{
			XmlDocument document = new XmlDocument();
			XmlElement root = document.CreateElement("DockManagerLayout");
			document.AppendChild(root);
			root.SetAttribute("WindowStyle", this.windowStyle.ToString());
			root.SetAttribute("CaptionButtonStyle", this.captionButtonStyle.ToString());
			root.SetAttribute("DragWindowStyle", this.dragWindowStyle.ToString());
			root.SetAttribute("ShowDisabledButtons", this.showDisabledButtons.ToString());
			root.SetAttribute("ShowCloseButton", this.showCloseButton.ToString());
			root.SetAttribute("ShowMaximizeButton", this.showMaximizeButton.ToString());
			root.SetAttribute("ShowMinimizeButton", this.showMinimizeButton.ToString());
			root.SetAttribute("ShowPinButton", this.showPinButton.ToString());
			root.SetAttribute("UseOsThemes", this.useOsThemes.ToString());
			root.SetAttribute("AlphaBlendMode", this.alphaBlendMode.ToString());
			root.SetAttribute("LayoutStyle", this.layoutStyle.ToString());
			root.SetAttribute("TabSizing", this.defaultGroupSettings.TabSizing.ToString());
			root.SetAttribute("TabStyle", this.defaultGroupSettings.TabStyle.ToString());
			root.SetAttribute("CloseButtonBehavior", this.defaultGroupSettings.CloseButtonBehavior.ToString());
			root.SetAttribute("PinButtonBehavior", this.defaultGroupSettings.PinButtonBehavior.ToString());
			root.SetAttribute("BorderStylePane", this.defaultPaneSettings.BorderStylePane.ToString());
			foreach (DockablePaneBase pane in this.AllPanes)
			{
				XmlElement element = document.CreateElement(pane is DockableControlPane ? "Pane" : "Group");
				element.SetAttribute("Id", pane.Id.ToString());
				if (pane.Parent != null)
				{
					element.SetAttribute("Parent", pane.Parent.Id.ToString());
					element.SetAttribute("Index", pane.Parent.Panes.IndexOf(pane).ToString());
				}
				DockableGroupPane group = pane as DockableGroupPane;
				if (group != null)
					element.SetAttribute("SelectedTabIndex", group.SelectedTabIndex.ToString());
				DockableControlPane controlPane = pane as DockableControlPane;
				if (controlPane != null)
				{
					element.SetAttribute("Pinned", controlPane.Pinned.ToString());
					element.SetAttribute("Closed", controlPane.Closed.ToString());
					element.SetAttribute("Floating", controlPane.IsFloating.ToString());
				}
				root.AppendChild(element);
			}
			return document;
		}

		private static T ParseEnum<T>(XmlElement element, string name)
		{
			return (T)Enum.Parse(typeof(T), element.GetAttribute(name));
		}

		/// <summary>Applies a saved layout; the whole file is read and checked before anything changes (a bad one throws and leaves the layout as it was).</summary>
		private void ApplyLayout(XmlDocument document)
		{
			XmlElement root = document.DocumentElement;
			if (root == null || root.Name != "DockManagerLayout")
				throw new InvalidDataException("The stream holds no dock manager layout.");
			WindowStyle windowStyle = ParseEnum<WindowStyle>(root, "WindowStyle");
			UIElementButtonStyle captionButtonStyle = ParseEnum<UIElementButtonStyle>(root, "CaptionButtonStyle");
			DragWindowStyle dragWindowStyle = ParseEnum<DragWindowStyle>(root, "DragWindowStyle");
			bool showDisabled = bool.Parse(root.GetAttribute("ShowDisabledButtons"));
			bool showClose = bool.Parse(root.GetAttribute("ShowCloseButton"));
			bool showMaximize = bool.Parse(root.GetAttribute("ShowMaximizeButton"));
			bool showMinimize = bool.Parse(root.GetAttribute("ShowMinimizeButton"));
			bool showPin = bool.Parse(root.GetAttribute("ShowPinButton"));
			DefaultableBoolean useOsThemes = ParseEnum<DefaultableBoolean>(root, "UseOsThemes");
			AlphaBlendMode alphaBlendMode = ParseEnum<AlphaBlendMode>(root, "AlphaBlendMode");
			DockAreaLayoutStyle layoutStyle = ParseEnum<DockAreaLayoutStyle>(root, "LayoutStyle");
			UltraWinTabs.TabSizing tabSizing = ParseEnum<UltraWinTabs.TabSizing>(root, "TabSizing");
			UltraWinTabs.TabStyle tabStyle = ParseEnum<UltraWinTabs.TabStyle>(root, "TabStyle");
			CloseButtonBehavior closeBehavior = ParseEnum<CloseButtonBehavior>(root, "CloseButtonBehavior");
			PinButtonBehavior pinBehavior = ParseEnum<PinButtonBehavior>(root, "PinButtonBehavior");
			UIElementBorderStyle borderStylePane = ParseEnum<UIElementBorderStyle>(root, "BorderStylePane");

			Dictionary<Guid, DockablePaneBase> panes = this.AllPanes.ToDictionary(p => p.Id);
			List<Action> paneChanges = new List<Action>();
			foreach (XmlElement element in root.ChildNodes.OfType<XmlElement>())
			{
				DockablePaneBase pane;
				if (!panes.TryGetValue(new Guid(element.GetAttribute("Id")), out pane))
					continue;
				if (element.HasAttribute("Parent"))
				{
					DockablePaneBase parent;
					int index = int.Parse(element.GetAttribute("Index"));
					if (panes.TryGetValue(new Guid(element.GetAttribute("Parent")), out parent) && parent is DockableGroupPane && parent != pane.Parent)
						paneChanges.Add(() => ((DockableGroupPane)parent).Panes.Insert(index, pane));
				}
				DockableGroupPane group = pane as DockableGroupPane;
				if (group != null && element.HasAttribute("SelectedTabIndex"))
				{
					int selected = int.Parse(element.GetAttribute("SelectedTabIndex"));
					paneChanges.Add(() => group.SelectedTabIndex = selected);
				}
				DockableControlPane controlPane = pane as DockableControlPane;
				if (controlPane != null)
				{
					bool pinned = bool.Parse(element.GetAttribute("Pinned"));
					bool closed = bool.Parse(element.GetAttribute("Closed"));
					bool floating = bool.Parse(element.GetAttribute("Floating"));
					paneChanges.Add(() =>
					{
						this.SetFloating(controlPane, floating);
						controlPane.Pinned = pinned;
						controlPane.Closed = closed;
					});
				}
			}

			this.flyoutPane = null;
			this.WindowStyle = windowStyle;
			this.CaptionButtonStyle = captionButtonStyle;
			this.DragWindowStyle = dragWindowStyle;
			this.ShowDisabledButtons = showDisabled;
			this.ShowCloseButton = showClose;
			this.ShowMaximizeButton = showMaximize;
			this.ShowMinimizeButton = showMinimize;
			this.ShowPinButton = showPin;
			this.UseOsThemes = useOsThemes;
			this.AlphaBlendMode = alphaBlendMode;
			this.LayoutStyle = layoutStyle;
			this.defaultGroupSettings.TabSizing = tabSizing;
			this.defaultGroupSettings.TabStyle = tabStyle;
			this.defaultGroupSettings.CloseButtonBehavior = closeBehavior;
			this.defaultGroupSettings.PinButtonBehavior = pinBehavior;
			this.defaultPaneSettings.BorderStylePane = borderStylePane;
			foreach (Action change in paneChanges)
				change();
			foreach (DockableControlPane pane in this.ControlPanes)
				this.OnInitializePane(pane);
			this.PerformLayout();
		}

		/// <summary>Writes the layout as XML (the stream is left open).</summary>
		public void SaveAsXML(Stream stream)
		{
			this.CreateLayout().Save(stream);
		}

		public void SaveAsXML(string fileName)
		{
			using (FileStream stream = new FileStream(fileName, FileMode.Create, FileAccess.Write))
				this.SaveAsXML(stream);
		}

		public void LoadFromXML(Stream stream)
		{
			XmlDocument document = new XmlDocument();
			document.Load(stream);
			this.ApplyLayout(document);
		}

		public void LoadFromXML(string fileName)
		{
			using (FileStream stream = new FileStream(fileName, FileMode.Open, FileAccess.Read))
				this.LoadFromXML(stream);
		}

		private const string BinaryMark = "UltraDockManagerLayout";

		/// <summary>Writes the layout in the binary form (a mark, then the layout; the stream is left open).</summary>
		public void SaveAsBinary(Stream stream)
		{
			using (BinaryWriter writer = new BinaryWriter(stream, Encoding.UTF8, true))
			{
				writer.Write(BinaryMark);
				writer.Write(this.CreateLayout().OuterXml);
			}
		}

		public void SaveAsBinary(string fileName)
		{
			using (FileStream stream = new FileStream(fileName, FileMode.Create, FileAccess.Write))
				this.SaveAsBinary(stream);
		}

		public void LoadFromBinary(Stream stream)
		{
			using (BinaryReader reader = new BinaryReader(stream, Encoding.UTF8, true))
			{
				if (reader.ReadString() != BinaryMark)
					throw new InvalidDataException("The stream holds no dock manager layout.");
				XmlDocument document = new XmlDocument();
				document.LoadXml(reader.ReadString());
				this.ApplyLayout(document);
			}
		}

		public void LoadFromBinary(string fileName)
		{
			using (FileStream stream = new FileStream(fileName, FileMode.Open, FileAccess.Read))
				this.LoadFromBinary(stream);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				foreach (Form form in this.floatingForms.Values.ToList())
					form.Dispose();
				this.floatingForms.Clear();
			}
			base.Dispose(disposing);
		}
	}
}
