// Stand-in for the vendor control library (not its code): an explorer bar (drawn plainly: in the ExplorerBar style every group one below another, see UltraExplorerBar.ExplorerBarStyle.cs; in the others the selected group's container, or else its items, beside the group headers, a click on a header selecting its group; a click on an item raises ItemClick).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public partial class UltraExplorerBar : Control, ISupportInitialize
	{
		/// <summary>The height of a group's header, higher for large header images (half as high again under touch metrics).</summary>
		private int HeaderHeight
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, this.UseLargeGroupHeaderImages == DefaultableBoolean.True ? 40 : 24); }
		}
		private readonly UltraExplorerBarGroupsCollection groups;
		private UltraExplorerBarGroup selectedGroup;

		public UltraExplorerBar()
		{
			this.groups = new UltraExplorerBarGroupsCollection(this);
			this.SetStyle(ControlStyles.ResizeRedraw, true);
			this.itemScrollBar.ValueChanged += (sender, e) => { this.PerformLayout(); this.Invalidate(); };
			this.Controls.Add(this.itemScrollBar);
			this.FollowLayoutSettings();
		}

		/// <summary>Scrolls the selected group's items where they don't all fit its area.</summary>
		private readonly VScrollBar itemScrollBar = new VScrollBar { Visible = false };

		/// <summary>Shows the item scroll bar at the right of the items' area while the selected group's items are higher than it (in the ExplorerBar style, of the bar while all groups are).</summary>
		private void UpdateItemScroll()
		{
			UltraExplorerBarGroup selected = this.SelectedGroup;
			Rectangle area = this.IsExplorerBarStyle ? this.ClientRectangle : this.ContentBounds;
			int needed = this.IsExplorerBarStyle ? this.StackedHeight : selected != null && !selected.HasContainer ? this.ItemsHeight(selected) : 0;
			bool scroll = area.Height > 0 && needed > area.Height;
			if (scroll)
			{
				int width = SystemInformation.VerticalScrollBarWidth;
				Rectangle bounds = new Rectangle(area.Right - width, area.Y, width, area.Height);
				if (this.itemScrollBar.Bounds != bounds)
					this.itemScrollBar.Bounds = bounds;
				this.itemScrollBar.Maximum = needed - 1;
				this.itemScrollBar.LargeChange = area.Height;
				this.itemScrollBar.SmallChange = ItemHeight;
				this.itemScrollBar.Value = Math.Min(this.itemScrollBar.Value, needed - area.Height);
			}
			else
				this.itemScrollBar.Value = 0;
			this.itemScrollBar.Visible = scroll;
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			if (this.itemScrollBar.Visible)
				this.itemScrollBar.Value = Math.Max(0, Math.Min(this.itemScrollBar.Maximum - this.itemScrollBar.LargeChange + 1, this.itemScrollBar.Value - e.Delta / 120 * 3 * ItemHeight));
		}

		public UltraExplorerBarGroupsCollection Groups
		{
			get { return this.groups; }
		}

		public event GroupEventHandler ActiveGroupChanged;
		public event CancelableGroupEventHandler ActiveGroupChanging;
		public event ItemEventHandler ActiveItemChanged;
		public event CancelableItemEventHandler ActiveItemChanging;
		public event CancelableContextMenuInitializingEventHandler ContextMenuInitializing;
		public event GroupEventHandler GroupAdded;
		public event CancelableGroupEventHandler GroupAdding;
		public event GroupEventHandler GroupClick;
		public event GroupEventHandler GroupCollapsed;
		public event CancelableGroupEventHandler GroupCollapsing;
		public event CancelableGroupEventHandler GroupDragging;
		public event GroupDragOverEventHandler GroupDragOver;
		public event GroupDroppedEventHandler GroupDropped;
		public event GroupEventHandler GroupEnteredEditMode;
		public event CancelableGroupEventHandler GroupEnteringEditMode;
		public event GroupEventHandler GroupExitedEditMode;
		public event CancelableGroupExitingEditModeEventHandler GroupExitingEditMode;
		public event GroupEventHandler GroupExpanded;
		public event CancelableGroupEventHandler GroupExpanding;
		public event GroupEventHandler GroupRemoved;
		public event CancelableGroupEventHandler GroupRemoving;
		public event ItemEventHandler ItemAdded;
		public event CancelableItemEventHandler ItemAdding;
		public event ItemEventHandler ItemCheckStateChanged;
		public event CancelableItemEventHandler ItemCheckStateChanging;
		public event ItemEventHandler ItemClick;
		public event ItemEventHandler ItemDoubleClick;
		public event CancelableItemEventHandler ItemDragging;
		public event ItemDragOverEventHandler ItemDragOver;
		public event ItemDroppedEventHandler ItemDropped;
		public event ItemEventHandler ItemEnteredEditMode;
		public event CancelableItemEventHandler ItemEnteringEditMode;
		public event ItemEventHandler ItemExitedEditMode;
		public event CancelableItemExitingEditModeEventHandler ItemExitingEditMode;
		public event ItemEventHandler ItemRemoved;
		public event CancelableItemEventHandler ItemRemoving;
		public event SelectedGroupChangedEventHandler SelectedGroupChanged;
		public event SelectedGroupChangingEventHandler SelectedGroupChanging;

		/// <summary>The user's clicks, drags and caption edits raise the other events; the stand-in raises these for groups and items
		/// added and removed through the collections (Add(), RemoveAt) and for a change of the selected group.</summary>
		internal bool OnGroupAdding(UltraExplorerBarGroup group)
		{
			CancelableGroupEventArgs e = new CancelableGroupEventArgs(group);
			if (this.GroupAdding != null)
				this.GroupAdding(this, e);
			return !e.Cancel;
		}

		internal void OnGroupAdded(UltraExplorerBarGroup group)
		{
			if (this.GroupAdded != null)
				this.GroupAdded(this, new GroupEventArgs(group));
		}

		internal bool OnGroupRemoving(UltraExplorerBarGroup group)
		{
			CancelableGroupEventArgs e = new CancelableGroupEventArgs(group);
			if (this.GroupRemoving != null)
				this.GroupRemoving(this, e);
			return !e.Cancel;
		}

		internal void OnGroupRemoved(UltraExplorerBarGroup group)
		{
			if (this.GroupRemoved != null)
				this.GroupRemoved(this, new GroupEventArgs(group));
		}

		internal bool OnItemAdding(UltraExplorerBarItem item)
		{
			CancelableItemEventArgs e = new CancelableItemEventArgs(item);
			if (this.ItemAdding != null)
				this.ItemAdding(this, e);
			return !e.Cancel;
		}

		internal void OnItemAdded(UltraExplorerBarItem item)
		{
			if (this.ItemAdded != null)
				this.ItemAdded(this, new ItemEventArgs(item));
		}

		internal bool OnItemRemoving(UltraExplorerBarItem item)
		{
			CancelableItemEventArgs e = new CancelableItemEventArgs(item);
			if (this.ItemRemoving != null)
				this.ItemRemoving(this, e);
			return !e.Cancel;
		}

		internal void OnItemCheckStateChanged(UltraExplorerBarItem item)
		{
			if (this.ItemCheckStateChanged != null)
				this.ItemCheckStateChanged(this, new ItemEventArgs(item));
		}

		internal void OnItemRemoved(UltraExplorerBarItem item)
		{
			if (this.ItemRemoved != null)
				this.ItemRemoved(this, new ItemEventArgs(item));
		}

		public UltraExplorerBarItemSettings ItemSettings { get; } = new UltraExplorerBarItemSettings();
		public DefaultableBoolean UseOsThemes { get; set; }

		/// <summary>The setting, with Default counting as True.</summary>
		public bool UseOsThemesResolved
		{
			get { return this.UseOsThemes != DefaultableBoolean.False; }
		}

		/// <summary>When the navigation pane expands or collapses; the stand-in only keeps it.</summary>
		public NavigationPaneExpansionMode NavigationPaneExpansionMode { get; set; }

		public event NavigationPaneExpandingEventHandler NavigationPaneExpanding;
		public event NavigationPaneCollapsingEventHandler NavigationPaneCollapsing;

		private NavigationPaneExpandedState navigationPaneExpandedState;
		private int expandedWidth;

		/// <summary>Collapsing asks for a narrow width, expanding for the width before the collapse; each raises its
		/// cancelable event first (the handlers may change the width asked for). The stand-in sizes nothing itself.</summary>
		public NavigationPaneExpandedState NavigationPaneExpandedState
		{
			get { return this.navigationPaneExpandedState; }
			set
			{
				if (value == this.navigationPaneExpandedState)
					return;
				if (value == NavigationPaneExpandedState.Collapsed)
				{
					int width = this.Width;
					NavigationPaneCollapsingEventArgs e = new NavigationPaneCollapsingEventArgs(CollapsedWidth);
					if (this.NavigationPaneCollapsing != null)
						this.NavigationPaneCollapsing(this, e);
					if (e.Cancel)
						return;
					this.expandedWidth = width;
				}
				else
				{
					NavigationPaneExpandingEventArgs e = new NavigationPaneExpandingEventArgs(this.expandedWidth > 0 ? this.expandedWidth : this.Width);
					if (this.NavigationPaneExpanding != null)
						this.NavigationPaneExpanding(this, e);
					if (e.Cancel)
						return;
				}
				this.navigationPaneExpandedState = value;
				this.Invalidate();
			}
		}

		private const int CollapsedWidth = 32;

		public ImageList ImageListLarge { get; set; }
		public Size ImageSizeLarge { get; set; }
		private UltraExplorerBarStyle style;

		/// <summary>How the groups are arranged (see GetHeaderBounds); a change lays the bar out again.</summary>
		public UltraExplorerBarStyle Style
		{
			get { return this.style; }
			set
			{
				this.style = value;
				this.PerformLayout();
				this.Invalidate();
			}
		}
		public UltraExplorerBarViewStyle ViewStyle { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		public UIElementBorderStyle BorderStyle { get; set; }
		public UltraExplorerBarGroupSettings GroupSettings { get; } = new UltraExplorerBarGroupSettings();
		public Color ImageTransparentColor { get; set; }
		public StateButtonCheckStyle StateButtonCheckStyle { get; set; }
		public DefaultableBoolean AcceptsFocus { get; set; }
		public bool ShowDefaultContextMenu { get; set; } = true;

		private UltraExplorerBarItem activeItem;

		/// <summary>The item last activated (set by code or a click; see SetActiveItem); while the bar has focus it shows a focus rectangle.</summary>
		public UltraExplorerBarItem ActiveItem
		{
			get { return this.activeItem; }
			set { this.SetActiveItem(value); }
		}

		private UltraExplorerBarItem checkedItem;

		/// <summary>The bar's one checked item: setting it unchecks the previous one and checks the new one (each raising ItemCheckStateChanged).</summary>
		public UltraExplorerBarItem CheckedItem
		{
			get { return this.checkedItem != null && this.checkedItem.Checked ? this.checkedItem : null; }
			set
			{
				UltraExplorerBarItem previous = this.checkedItem;
				if (previous != null && previous != value)
				{
					previous.Checked = false;
					// ItemCheckStateChanging cancelled the uncheck: the previous item stays the checked one.
					if (previous.Checked)
						return;
				}
				this.checkedItem = value;
				if (value != null)
					value.Checked = true;
				this.Invalidate();
			}
		}

		/// <summary>The first item of any group with the key, or null.</summary>
		public UltraExplorerBarItem GetItemByKey(string key)
		{
			foreach (UltraExplorerBarGroup group in this.groups)
				foreach (UltraExplorerBarItem item in group.Items)
					if (item.Key == key)
						return item;
			return null;
		}

		/// <summary>The bar's appearance, then control-coloured defaults.</summary>
		public void ResolveAppearance(ref AppearanceData appData, ref AppearancePropFlags requestedProps)
		{
			AppearanceData.Merge(ref appData, this.Appearance, ref requestedProps);
			AppearanceData.ResolveDefaults(ref appData, SystemColors.Control, ref requestedProps);
		}
		public IUIElementDrawFilter DrawFilter { get; set; }

		private IUIElementCreationFilter creationFilter;
		private UltraExplorerBarUIElement uiElement;

		/// <summary>A filter shaping the bar's elements (asked whenever they are made again).</summary>
		public IUIElementCreationFilter CreationFilter
		{
			get { return this.creationFilter; }
			set { this.creationFilter = value; this.UIElement.DirtyChildElements(true); }
		}

		/// <summary>The element covering the bar (its rectangle the client area).</summary>
		public UltraExplorerBarUIElement UIElement
		{
			get
			{
				if (this.uiElement == null)
					this.uiElement = new UltraExplorerBarUIElement(this);
				this.uiElement.Rect = this.ClientRectangle;
				return this.uiElement;
			}
		}

		/// <summary>The group whose container is shown; the first shown group until another is selected (and while the selected one is hidden).</summary>
		public UltraExplorerBarGroup SelectedGroup
		{
			get
			{
				if (this.selectedGroup == null || this.groups.IndexOf(this.selectedGroup) < 0 || !this.selectedGroup.Visible)
					this.selectedGroup = this.FirstShownGroup();
				return this.selectedGroup;
			}
			set
			{
				if (value != this.SelectedGroup)
				{
					CancelableGroupEventArgs e = new CancelableGroupEventArgs(value);
					if (this.SelectedGroupChanging != null)
						this.SelectedGroupChanging(this, e);
					if (e.Cancel)
						return;
				}
				bool changed = value != this.SelectedGroup;
				this.selectedGroup = value;
				this.PerformLayout();
				this.Invalidate();
				if (changed && this.SelectedGroupChanged != null)
					this.SelectedGroupChanged(this, new GroupEventArgs(value));
			}
		}

		/// <summary>The first group that shows (Visible), or null.</summary>
		private UltraExplorerBarGroup FirstShownGroup()
		{
			foreach (UltraExplorerBarGroup group in this.groups)
				if (group.Visible)
					return group;
			return null;
		}

		public void BeginInit()
		{
		}

		/// <summary>Places the containers of the groups added while the bar's layout was suspended (the designer resumes it without a layout).</summary>
		public void EndInit()
		{
			this.UpdateItemScroll();
			this.PositionContainers();
			this.Invalidate();
		}

		internal void OnGroupsChanged()
		{
			this.PerformLayout();
			this.Invalidate();
		}

		/// <summary>
		/// The group's header. In the Listbar style the headers down to the selected group's stand at the top and the others at
		/// the bottom, its items or container between them; in the Toolbox styles the headers stand one after another from the
		/// top, the selected group's items or container (as high as they need) right below its header; in the ExplorerBar style
		/// every group stands one below another (GetStackedHeaderBounds); otherwise all headers stand in a strip at the bottom.
		/// </summary>
		private Rectangle GetHeaderBounds(int index)
		{
			if (this.IsExplorerBarStyle)
				return this.GetStackedHeaderBounds(index);
			int selected = this.groups.IndexOf(this.SelectedGroup);
			Rectangle area = this.GroupsArea;
			int top = area.Bottom - this.HeadersHeight(index, this.groups.Count);
			if (this.IsStacked && index <= selected)
				top = area.Y + this.HeadersHeight(0, index);
			else if (this.IsStacked && this.style != UltraExplorerBarStyle.Listbar)
				top = this.ContentBounds.Bottom + this.HeadersHeight(selected + 1, index);
			return new Rectangle(area.X, top, area.Width, this.HeadersHeight(index, index + 1));
		}

		/// <summary>The height of the headers of the groups from start up to end (a hidden group, one whose HeaderVisible is False, in its own or the bar's settings, or one that the navigation pane shows in its overflow area, has none).</summary>
		private int HeadersHeight(int start, int end)
		{
			int height = 0;
			for (int i = Math.Max(0, start); i < end; i++)
			{
				if (!this.groups[i].Visible || this.IsInNavigationOverflow(i))
					continue;
				DefaultableBoolean visible = this.groups[i].Settings.HeaderVisible;
				if ((visible == DefaultableBoolean.Default ? this.GroupSettings.HeaderVisible : visible) != DefaultableBoolean.False)
					height += HeaderHeight;
			}
			return height;
		}

		/// <summary>Whether the style stacks the headers from the top (Listbar and the Toolbox styles).</summary>
		private bool IsStacked
		{
			get { return this.style == UltraExplorerBarStyle.Listbar || this.style == UltraExplorerBarStyle.Toolbox || this.style == UltraExplorerBarStyle.VisualStudio2005Toolbox; }
		}

		/// <summary>Where the selected group's items or container show (see GetHeaderBounds).</summary>
		private Rectangle ContentBounds
		{
			get
			{
				int count = this.groups.Count, selected = this.groups.IndexOf(this.SelectedGroup);
				Rectangle area = this.GroupsArea;
				int fill = Math.Max(0, area.Height - this.HeadersHeight(0, count));
				if (!this.IsStacked || selected < 0)
					return new Rectangle(area.X, area.Y, area.Width, fill);
				UltraExplorerBarGroup group = this.groups[selected];
				int height = this.style == UltraExplorerBarStyle.Listbar ? fill
					: group.HasContainer ? Math.Min(fill, group.Settings.ContainerHeight > 0 ? group.Settings.ContainerHeight : fill * 2 / 3) : Math.Min(fill, this.ItemsHeight(group));
				return new Rectangle(area.X, area.Y + this.HeadersHeight(0, selected + 1), area.Width, height);
			}
		}

		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			this.UpdateItemScroll();
			this.PositionContainers();
			// The elements follow the style and the settings (the navigation pane's quick customize button).
			if (this.uiElement != null)
				this.uiElement.DirtyChildElements(false);
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			for (int i = 0; i < this.groups.Count; i++)
			{
				Rectangle header = this.GetHeaderBounds(i);
				if (header.Height == 0)
					continue;
				this.DrawGroupHeader(e.Graphics, this.groups[i], header);
			}
			this.UpdateItemScroll();
			foreach (UltraExplorerBarGroup selected in this.groups)
			{
				Rectangle content = this.GetContentBounds(selected);
				if (selected.HasContainer || content.Height == 0)
					continue;
				e.Graphics.SetClip(content);
				for (int i = 0; i < selected.Items.Count; i++)
					if (selected.Items[i].Visible)
						this.DrawItem(e.Graphics, selected.Items[i], this.GetItemBounds(selected, i));
				// The active item shows a focus rectangle while the bar has focus, unless the draw filter takes over the focus phase.
				int active = this.activeItem == null ? -1 : selected.Items.IndexOf(this.activeItem);
				if (this.Focused && active >= 0 && this.activeItem.Visible)
				{
					Rectangle focus = this.GetItemBounds(selected, active);
					UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = e.Graphics, Element = this.UIElement, ElementDrawingRect = focus, DrawPhase = DrawPhase.BeforeDrawFocus };
					if (this.DrawFilter == null || (this.DrawFilter.GetPhasesToFilter(ref drawParams) & DrawPhase.BeforeDrawFocus) == 0 || !this.DrawFilter.DrawElement(DrawPhase.BeforeDrawFocus, ref drawParams))
						ControlPaint.DrawFocusRectangle(e.Graphics, Rectangle.Inflate(focus, -2, -2));
				}
				e.Graphics.ResetClip();
			}
			// The navigation pane's overflow area and its quick customize button, while its element is there (a creation filter may remove it).
			this.DrawNavigationOverflowArea(e.Graphics);
			UltraExplorerBarUIElement main = this.UIElement;
			main.VerifyChildElements(true);
			UIElement button = main.GetDescendant(typeof(NavigationOverflowQuickCustomizeButtonUIElement));
			if (button != null)
				ControlPaint.DrawComboButton(e.Graphics, button.Rect, ButtonState.Normal);
		}

		/// <summary>An item's line: a separator as a line across it; else, after its indent, its image and its text in its resolved appearance's colour and font.</summary>
		private void DrawItem(Graphics graphics, UltraExplorerBarItem item, Rectangle bounds)
		{
			if (item.SettingsResolved.Style == ItemStyle.Separator)
			{
				int y = bounds.Y + bounds.Height / 2;
				graphics.DrawLine(SystemPens.ControlDark, bounds.X, y, bounds.Right - 4, y);
				return;
			}
			AppearanceData look = new AppearanceData();
			AppearancePropFlags wanted = AppearancePropFlags.ForeColor | AppearancePropFlags.FontData | AppearancePropFlags.Image;
			GroupStyle groupStyle = this.GroupStyleResolved(item.Group);
			if (IsLargeImageStyle(groupStyle))
				this.MergeLargeItemAppearances(item, ref look, ref wanted);
			item.ResolveAppearance(ref look, ref wanted, item == this.activeItem, item.Checked, false, false);
			Rectangle text = Rectangle.FromLTRB(Math.Min(bounds.Right, bounds.X + Math.Max(0, item.Settings.Indent)), bounds.Y, bounds.Right, bounds.Bottom);
			Image image = look.Image as Image;
			int imageSize = IsLargeImageStyle(groupStyle) ? 32 : 16;
			if (image != null)
			{
				graphics.DrawImage(image, text.X, text.Y + (text.Height - imageSize) / 2, imageSize, imageSize);
				text = Rectangle.FromLTRB(Math.Min(text.Right, text.X + imageSize + 4), text.Y, text.Right, text.Bottom);
			}
			// LargeImagesOnly shows the items' images without their text.
			if (groupStyle == GroupStyle.LargeImagesOnly)
				return;
			using (Font font = look.CreateFont(this.Font))
				TextRenderer.DrawText(graphics, item.Text ?? item.Key, font ?? this.Font, text, look.ForeColor.IsEmpty ? this.ForeColor : look.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
		}

		protected override void OnGotFocus(EventArgs e)
		{
			base.OnGotFocus(e);
			this.Invalidate();
		}

		protected override void OnLostFocus(EventArgs e)
		{
			base.OnLostFocus(e);
			this.Invalidate();
		}

		/// <summary>The height of an item's line (half as high again under touch metrics).</summary>
		private int ItemHeight
		{
			get { return Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 22); }
		}

		/// <summary>The line of a shown group's item (a group without a container lists its shown items from the top of its item area, inside its inner margins, less what they are scrolled by); a hidden item's has no height.</summary>
		private Rectangle GetItemBounds(UltraExplorerBarGroup group, int index)
		{
			int scrolled = this.itemScrollBar.Visible && !this.IsExplorerBarStyle ? this.itemScrollBar.Value : 0;
			Rectangle area = this.ItemArea(group);
			Padding inner = this.InnerMargins(group);
			int width = area.Width - inner.Horizontal - (this.itemScrollBar.Visible && !this.IsExplorerBarStyle ? this.itemScrollBar.Width : 0);
			int line = group.Items[index].Visible ? this.ItemLineHeight(group) : 0;
			return new Rectangle(area.X + inner.Left, area.Y + inner.Top + ShownItems(group, index) * this.ItemLineHeight(group) - scrolled, Math.Max(0, width), line);
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			this.ExitEditMode(true);
			// A bar that accepts focus (Default counting as True) takes it on a click.
			if (this.AcceptsFocus != DefaultableBoolean.False && this.CanFocus)
				this.Focus();
			if (e.Button == MouseButtons.Left && this.OnNavigationOverflowPressed(e.Location))
				return;
			this.pressPoint = e.Location;
			UltraExplorerBarGroup header = this.HeaderAt(e.Location);
			if (header != null)
			{
				// Only a left press expands or selects the group: a right press leaves them alone, and its release opens the menu for the header pressed (OnRightClick).
				if (e.Button == MouseButtons.Left)
				{
					if (this.IsExplorerBarStyle)
						this.ToggleExpanded(header);
					else
						this.SelectedGroup = header;
				}
				this.OnHeaderPressed(header, e);
				return;
			}
			UltraExplorerBarItem item = e.Button == MouseButtons.Left ? this.ItemAt(e.Location) : null;
			if (item == null)
				return;
			UltraExplorerBarGroup group = item.Group;
			this.OnItemPressed(item, e);
			// In the toolbox style the clicked item becomes the bar's checked item.
			if (this.Style == UltraExplorerBarStyle.VisualStudio2005Toolbox)
				this.CheckedItem = item;
			// A radio-button item is checked by the click (its group's other items unchecked).
			if (this.ItemSettings.Style == ItemStyle.RadioButton || item.Settings.Style == ItemStyle.RadioButton)
			{
				foreach (UltraExplorerBarItem other in group.Items)
					if (other != item)
						other.Checked = false;
				item.Checked = true;
			}
		}
	}
}
