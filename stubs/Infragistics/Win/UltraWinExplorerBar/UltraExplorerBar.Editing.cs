// Stand-in for the vendor control library (not its code): the explorer bar's in-place editing of group and item texts and its dragging of items and groups to another place.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public partial class UltraExplorerBar
	{
		/// <summary>The box over the item's line or the group's header whose text is being edited; null while nothing is.</summary>
		private TextBox editor;
		private UltraExplorerBarItem editItem;
		private UltraExplorerBarGroup editGroup;

		/// <summary>Whether the item's text may be edited: its AllowEdit, else its group's item settings', else the bar's, True (Default counts as False).</summary>
		private bool AllowsEdit(UltraExplorerBarItem item)
		{
			DefaultableBoolean allow = item.Settings.AllowEdit;
			if (allow == DefaultableBoolean.Default && item.Group != null)
				allow = item.Group.ItemSettings.AllowEdit;
			if (allow == DefaultableBoolean.Default)
				allow = this.ItemSettings.AllowEdit;
			return allow == DefaultableBoolean.True;
		}

		/// <summary>Whether the group's text may be edited: its AllowEdit, else the bar's group settings', True (Default counts as False).</summary>
		private bool AllowsEdit(UltraExplorerBarGroup group)
		{
			DefaultableBoolean allow = group.Settings.AllowEdit;
			if (allow == DefaultableBoolean.Default)
				allow = this.GroupSettings.AllowEdit;
			return allow == DefaultableBoolean.True;
		}

		/// <summary>F2 edits the active item's text, else the active group's.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			if (e.KeyCode == Keys.F2 && this.editor == null)
				this.EnterEditMode(this.activeItem, this.activeItem == null ? this.activeGroup : null);
		}

		/// <summary>Edits the item's (or else the group's) text in a box over its line or header where AllowEdit lets it and it shows:
		/// EnteringEditMode first (cancelable), EnteredEditMode once the box shows. Enter keeps the text, Escape drops it, leaving the box keeps it.</summary>
		private void EnterEditMode(UltraExplorerBarItem item, UltraExplorerBarGroup group)
		{
			if (this.editor != null || (item == null && group == null) || !(item != null ? this.AllowsEdit(item) : this.AllowsEdit(group)))
				return;
			Rectangle bounds = item != null ? this.GetItemBounds(item.Group, item.Index) : this.GetHeaderBounds(group.Index);
			if (bounds.Height == 0 || (item != null && this.GetContentBounds(item.Group).Height == 0))
				return;
			if (item != null)
			{
				CancelableItemEventArgs e = new CancelableItemEventArgs(item);
				if (this.ItemEnteringEditMode != null)
					this.ItemEnteringEditMode(this, e);
				if (e.Cancel)
					return;
			}
			else
			{
				CancelableGroupEventArgs e = new CancelableGroupEventArgs(group);
				if (this.GroupEnteringEditMode != null)
					this.GroupEnteringEditMode(this, e);
				if (e.Cancel)
					return;
			}
			this.editItem = item;
			this.editGroup = group;
			TextBox box = new TextBox { Text = item != null ? item.Text : group.Text, Font = this.Font };
			box.Bounds = new Rectangle(bounds.X + 2, bounds.Y + (bounds.Height - box.Height) / 2, Math.Max(20, bounds.Width - 4), box.Height);
			box.PreviewKeyDown += (sender, e) => { if (e.KeyCode == Keys.Enter || e.KeyCode == Keys.Escape) e.IsInputKey = true; };
			box.KeyDown += (sender, e) =>
			{
				if (e.KeyCode != Keys.Enter && e.KeyCode != Keys.Escape)
					return;
				e.Handled = e.SuppressKeyPress = true;
				this.ExitEditMode(e.KeyCode == Keys.Enter);
			};
			box.LostFocus += (sender, e) => this.ExitEditMode(true);
			this.editor = box;
			this.Controls.Add(box);
			box.BringToFront();
			box.Focus();
			box.SelectAll();
			if (item != null && this.ItemEnteredEditMode != null)
				this.ItemEnteredEditMode(this, new ItemEventArgs(item));
			if (item == null && this.GroupEnteredEditMode != null)
				this.GroupEnteredEditMode(this, new GroupEventArgs(group));
		}

		/// <summary>Ends the editing, keeping the edited text when apply is set: ExitingEditMode first (cancelable: the box stays), ExitedEditMode after.</summary>
		private void ExitEditMode(bool apply)
		{
			TextBox box = this.editor;
			if (box == null)
				return;
			UltraExplorerBarItem item = this.editItem;
			UltraExplorerBarGroup group = this.editGroup;
			if (item != null)
			{
				CancelableItemExitingEditModeEventArgs e = new CancelableItemExitingEditModeEventArgs(item);
				if (this.ItemExitingEditMode != null)
					this.ItemExitingEditMode(this, e);
				if (e.Cancel)
					return;
			}
			else
			{
				CancelableGroupExitingEditModeEventArgs e = new CancelableGroupExitingEditModeEventArgs(group);
				if (this.GroupExitingEditMode != null)
					this.GroupExitingEditMode(this, e);
				if (e.Cancel)
					return;
			}
			this.editor = null;
			if (apply && item != null)
				item.Text = box.Text;
			else if (apply)
				group.Text = box.Text;
			bool hadFocus = box.Focused;
			this.Controls.Remove(box);
			if (this.IsHandleCreated)
				this.BeginInvoke(new MethodInvoker(box.Dispose));
			else
				box.Dispose();
			if (hadFocus && this.CanFocus)
				this.Focus();
			this.Invalidate();
			if (item != null && this.ItemExitedEditMode != null)
				this.ItemExitedEditMode(this, new ItemEventArgs(item));
			if (item == null && this.GroupExitedEditMode != null)
				this.GroupExitedEditMode(this, new GroupEventArgs(group));
		}

		/// <summary>The item or group header pressed with the left button (a drag may start from it), where the last press of any button was, and whether it is being dragged.</summary>
		private UltraExplorerBarItem pressedItem;
		private UltraExplorerBarGroup pressedGroup;
		private Point pressPoint;
		private bool dragging;

		/// <summary>Where a dragged item or group would go: the group and the place in it (for a group, its place among the groups); null while nowhere.</summary>
		private UltraExplorerBarGroup dropGroup;
		private int dropIndex;

		private void PressForDrag(UltraExplorerBarItem item, UltraExplorerBarGroup group, MouseEventArgs e)
		{
			this.pressedItem = item;
			this.pressedGroup = group;
			this.dragging = false;
			this.dropGroup = null;
		}

		/// <summary>How the item may be dragged: its AllowDragMove (or AllowDragCopy), else its group's item settings', else the bar's; Default counts as NotAllowed.</summary>
		private ItemDragStyle DragStyle(UltraExplorerBarItem item, bool copy)
		{
			ItemDragStyle style = copy ? item.Settings.AllowDragCopy : item.Settings.AllowDragMove;
			if (style == ItemDragStyle.Default && item.Group != null)
				style = copy ? item.Group.ItemSettings.AllowDragCopy : item.Group.ItemSettings.AllowDragMove;
			if (style == ItemDragStyle.Default)
				style = copy ? this.ItemSettings.AllowDragCopy : this.ItemSettings.AllowDragMove;
			return style == ItemDragStyle.Default ? ItemDragStyle.NotAllowed : style;
		}

		/// <summary>Whether the group may be dragged: its AllowDrag, else the bar's group settings', True (Default counts as False).</summary>
		private bool AllowsDrag(UltraExplorerBarGroup group)
		{
			DefaultableBoolean allow = group.Settings.AllowDrag;
			if (allow == DefaultableBoolean.Default)
				allow = this.GroupSettings.AllowDrag;
			return allow == DefaultableBoolean.True;
		}

		/// <summary>Whether items of other groups may be dropped into the group: its AllowItemDrop, else the bar's group settings'; Default counts as True.</summary>
		private bool AllowsItemDrop(UltraExplorerBarGroup group)
		{
			DefaultableBoolean allow = group.Settings.AllowItemDrop;
			if (allow == DefaultableBoolean.Default)
				allow = this.GroupSettings.AllowItemDrop;
			return allow != DefaultableBoolean.False;
		}

		/// <summary>The header under the point, or null.</summary>
		private UltraExplorerBarGroup HeaderAt(Point point)
		{
			for (int i = 0; i < this.groups.Count; i++)
				if (this.GetHeaderBounds(i).Contains(point))
					return this.groups[i];
			return null;
		}

		/// <summary>The shown group (one listing items, not a container) whose item area is under the point, or null.</summary>
		private UltraExplorerBarGroup ContentAt(Point point)
		{
			foreach (UltraExplorerBarGroup group in this.groups)
				if (!group.HasContainer && this.GetContentBounds(group).Contains(point))
					return group;
			return null;
		}

		/// <summary>The shown item whose line is under the point, or null.</summary>
		private UltraExplorerBarItem ItemAt(Point point)
		{
			UltraExplorerBarGroup group = this.ContentAt(point);
			if (group != null)
				for (int i = 0; i < group.Items.Count; i++)
					if (this.GetItemBounds(group, i).Contains(point))
						return group.Items[i];
			return null;
		}

		/// <summary>Moving with the left button held past the drag size from a pressed item or header starts dragging it where its settings let it
		/// (ItemDragging or GroupDragging first, cancelable); while dragging, each new place the pointer points to raises ItemDragOver or GroupDragOver.</summary>
		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (e.Button != MouseButtons.Left || (this.pressedItem == null && this.pressedGroup == null) || this.editor != null)
				return;
			if (!this.dragging)
			{
				Size drag = SystemInformation.DragSize;
				if (Math.Abs(e.X - this.pressPoint.X) <= drag.Width / 2 && Math.Abs(e.Y - this.pressPoint.Y) <= drag.Height / 2)
					return;
				bool allowed = this.pressedItem != null
					? this.DragStyle(this.pressedItem, false) != ItemDragStyle.NotAllowed || this.DragStyle(this.pressedItem, true) != ItemDragStyle.NotAllowed
					: this.AllowsDrag(this.pressedGroup);
				bool cancel = !allowed;
				if (allowed && this.pressedItem != null)
				{
					CancelableItemEventArgs args = new CancelableItemEventArgs(this.pressedItem);
					if (this.ItemDragging != null)
						this.ItemDragging(this, args);
					cancel = args.Cancel;
				}
				else if (allowed)
				{
					CancelableGroupEventArgs args = new CancelableGroupEventArgs(this.pressedGroup);
					if (this.GroupDragging != null)
						this.GroupDragging(this, args);
					cancel = args.Cancel;
				}
				if (cancel)
				{
					this.pressedItem = null;
					this.pressedGroup = null;
					return;
				}
				this.dragging = true;
				this.Capture = true;
			}
			UltraExplorerBarGroup group = this.dropGroup;
			int index = this.dropIndex;
			this.FindDropPlace(e.Location);
			this.Cursor = this.dropGroup == null ? Cursors.No : Cursors.Hand;
			if (this.dropGroup == null || (this.dropGroup == group && this.dropIndex == index))
				return;
			if (this.pressedItem != null && this.ItemDragOver != null)
				this.ItemDragOver(this, new ItemDragOverEventArgs(this.pressedItem));
			if (this.pressedGroup != null && this.GroupDragOver != null)
				this.GroupDragOver(this, new GroupDragOverEventArgs(this.pressedGroup));
		}

		/// <summary>Where the dragged item or group would go now. A group goes to the place of the header under the pointer. An item goes before the
		/// item under the pointer (after it in the line's lower half), or to the end of the group whose header or item area is under it; into its own group
		/// where its drag style is WithinGroup or AllGroups, into another only at AllGroups and where that group's AllowItemDrop lets it. Ctrl copies the item (AllowDragCopy).</summary>
		private void FindDropPlace(Point point)
		{
			this.dropGroup = null;
			if (this.pressedGroup != null)
			{
				UltraExplorerBarGroup header = this.HeaderAt(point);
				if (header != null)
				{
					this.dropGroup = this.pressedGroup;
					this.dropIndex = header.Index;
				}
				return;
			}
			UltraExplorerBarItem over = this.ItemAt(point);
			UltraExplorerBarGroup group = over != null ? over.Group : this.HeaderAt(point) ?? this.ContentAt(point);
			if (group == null)
				return;
			ItemDragStyle style = this.DragStyle(this.pressedItem, (Control.ModifierKeys & Keys.Control) != 0);
			if (style == ItemDragStyle.NotAllowed || (group != this.pressedItem.Group && (style != ItemDragStyle.AllGroups || !this.AllowsItemDrop(group))))
				return;
			this.dropGroup = group;
			this.dropIndex = group.Items.Count;
			if (over != null)
			{
				Rectangle line = this.GetItemBounds(group, over.Index);
				this.dropIndex = over.Index + (point.Y >= line.Y + line.Height / 2 ? 1 : 0);
			}
		}

		/// <summary>Releasing the left button while dragging drops the item or group at its place (a copy of the item while Ctrl is held), raising ItemDropped or GroupDropped.</summary>
		private void Drop(MouseEventArgs e)
		{
			bool dragged = this.dragging;
			this.dragging = false;
			if (dragged)
				this.FindDropPlace(e.Location);
			UltraExplorerBarItem item = this.pressedItem;
			UltraExplorerBarGroup group = this.pressedGroup;
			this.pressedItem = null;
			this.pressedGroup = null;
			if (!dragged)
				return;
			this.Capture = false;
			this.Cursor = Cursors.Default;
			if (this.dropGroup == null)
				return;
			if (group != null)
			{
				this.groups.Move(group, this.dropIndex);
				if (this.GroupDropped != null)
					this.GroupDropped(this, new GroupDroppedEventArgs(group));
				return;
			}
			int index = this.dropIndex;
			if ((Control.ModifierKeys & Keys.Control) != 0)
				item = new UltraExplorerBarItem { Key = item.Key, Text = item.Text };
			else if (item.Group != null)
			{
				if (item.Group == this.dropGroup && item.Index < index)
					index--;
				item.Group.Items.Remove(item);
			}
			this.dropGroup.Items.Insert(Math.Min(index, this.dropGroup.Items.Count), item);
			this.Invalidate();
			if (this.ItemDropped != null)
				this.ItemDropped(this, new ItemDroppedEventArgs(item));
		}
	}
}
