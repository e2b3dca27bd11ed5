// Stand-in for the vendor control library (not its code): an explorer bar (drawn plainly: the selected group's container, or else its items, fill the bar above a strip of group headers; a click on a header selects its group, on an item raises ItemClick).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBar : Control, ISupportInitialize
	{
		private const int HeaderHeight = 24;
		private readonly UltraExplorerBarGroupsCollection groups;
		private UltraExplorerBarGroup selectedGroup;

		public UltraExplorerBar()
		{
			this.groups = new UltraExplorerBarGroupsCollection(this);
			this.SetStyle(ControlStyles.ResizeRedraw, true);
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

		/// <summary>The space around the groups.</summary>
		public Margins Margins { get; } = new Margins();
		public UltraExplorerBarItemSettings ItemSettings { get; } = new UltraExplorerBarItemSettings();
		public DefaultableBoolean UseLargeGroupHeaderImages { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }

		/// <summary>The setting, with Default counting as True.</summary>
		public bool UseOsThemesResolved
		{
			get { return this.UseOsThemes != DefaultableBoolean.False; }
		}

		public int ColumnSpacing { get; set; }
		public int ColumnCount { get; set; } = 1;
		public bool NavigationOverflowButtonAreaVisible { get; set; } = true;
		/// <summary>How many group headers the navigation pane shows at most (kept; the stand-in shows all).</summary>
		public int NavigationMaxGroupHeaders { get; set; } = -1;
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
		public UltraExplorerBarStyle Style { get; set; }
		public UltraExplorerBarViewStyle ViewStyle { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		public UIElementBorderStyle BorderStyle { get; set; }
		public UltraExplorerBarGroupSettings GroupSettings { get; } = new UltraExplorerBarGroupSettings();
		public Color ImageTransparentColor { get; set; }
		public StateButtonCheckStyle StateButtonCheckStyle { get; set; }
		public int GroupSpacing { get; set; }
		public DefaultableBoolean AcceptsFocus { get; set; }
		public bool ShowDefaultContextMenu { get; set; } = true;

		/// <summary>The item last activated (set by code or a click).</summary>
		public UltraExplorerBarItem ActiveItem { get; set; }

		private UltraExplorerBarItem checkedItem;

		/// <summary>The bar's one checked item: setting it unchecks the previous one and checks the new one (each raising ItemCheckStateChanged).</summary>
		public UltraExplorerBarItem CheckedItem
		{
			get { return this.checkedItem != null && this.checkedItem.Checked ? this.checkedItem : null; }
			set
			{
				UltraExplorerBarItem previous = this.checkedItem;
				this.checkedItem = value;
				if (previous != null && previous != value)
					previous.Checked = false;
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

		/// <summary>The group whose container is shown; the first group until another is selected.</summary>
		public UltraExplorerBarGroup SelectedGroup
		{
			get
			{
				if (this.selectedGroup == null || this.groups.IndexOf(this.selectedGroup) < 0)
					this.selectedGroup = this.groups.Count > 0 ? this.groups[0] : null;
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

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		internal void OnGroupsChanged()
		{
			this.PerformLayout();
			this.Invalidate();
		}

		private Rectangle GetHeaderBounds(int index)
		{
			int top = this.ClientSize.Height - (this.groups.Count - index) * HeaderHeight;
			return new Rectangle(0, top, this.ClientSize.Width, HeaderHeight);
		}

		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			UltraExplorerBarGroup selected = this.SelectedGroup;
			Rectangle area = new Rectangle(0, 0, this.ClientSize.Width, Math.Max(0, this.ClientSize.Height - this.groups.Count * HeaderHeight));
			foreach (Control control in this.Controls)
			{
				UltraExplorerBarContainerControl container = control as UltraExplorerBarContainerControl;
				if (container == null)
					continue;
				bool shown = selected != null && selected.HasContainer && selected.Container == container;
				container.Visible = shown;
				if (shown)
					container.Bounds = area;
			}
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			for (int i = 0; i < this.groups.Count; i++)
			{
				Rectangle header = this.GetHeaderBounds(i);
				UltraExplorerBarGroup group = this.groups[i];
				e.Graphics.FillRectangle(group == this.SelectedGroup ? SystemBrushes.ControlDark : SystemBrushes.Control, header);
				e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, header.X, header.Y, header.Width - 1, header.Height - 1);
				TextRenderer.DrawText(e.Graphics, group.Text, this.Font, header, this.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
			}
			UltraExplorerBarGroup selected = this.SelectedGroup;
			if (selected != null && !selected.HasContainer)
			{
				for (int i = 0; i < selected.Items.Count; i++)
					TextRenderer.DrawText(e.Graphics, selected.Items[i].Text ?? selected.Items[i].Key, this.Font, this.GetItemBounds(i), this.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
			}
		}

		private const int ItemHeight = 22;

		/// <summary>The line of the selected group's item (a group without a container lists its items from the top).</summary>
		private Rectangle GetItemBounds(int index)
		{
			return new Rectangle(8, index * ItemHeight + 4, Math.Max(0, this.ClientSize.Width - 8), ItemHeight);
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			for (int i = 0; i < this.groups.Count; i++)
			{
				if (this.GetHeaderBounds(i).Contains(e.Location))
					this.SelectedGroup = this.groups[i];
			}
			UltraExplorerBarGroup selected = this.SelectedGroup;
			if (selected == null || selected.HasContainer || e.Button != MouseButtons.Left)
				return;
			for (int i = 0; i < selected.Items.Count; i++)
			{
				if (!this.GetItemBounds(i).Contains(e.Location))
					continue;
				this.ActiveItem = selected.Items[i];
				if (this.ItemClick != null)
					this.ItemClick(this, new ItemEventArgs(selected.Items[i]));
				// In the toolbox style the clicked item becomes the bar's checked item.
				if (this.Style == UltraExplorerBarStyle.VisualStudio2005Toolbox)
					this.CheckedItem = selected.Items[i];
				// A radio-button item is checked by the click (its group's other items unchecked).
				if (this.ItemSettings.Style == ItemStyle.RadioButton || selected.Items[i].Settings.Style == ItemStyle.RadioButton)
				{
					foreach (UltraExplorerBarItem other in selected.Items)
						if (other != selected.Items[i])
							other.Checked = false;
					selected.Items[i].Checked = true;
				}
			}
		}
	}
}
