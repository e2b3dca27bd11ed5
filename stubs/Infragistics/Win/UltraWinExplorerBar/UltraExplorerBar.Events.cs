// Stand-in for the vendor control library (not its code): the explorer bar's active item and group, group clicks, item double-clicks, check-state changes and its context menu.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public partial class UltraExplorerBar
	{
		private UltraExplorerBarGroup activeGroup;

		/// <summary>The group last activated (by code or a header click); activating one raises ActiveGroupChanging (cancelable) and ActiveGroupChanged, and leaves no item active.</summary>
		public UltraExplorerBarGroup ActiveGroup
		{
			get { return this.activeGroup; }
			set { this.SetActiveGroup(value); }
		}

		/// <summary>Makes the group the active one unless ActiveGroupChanging cancels it; false when cancelled.</summary>
		private bool SetActiveGroup(UltraExplorerBarGroup group)
		{
			if (group == this.activeGroup)
				return true;
			CancelableGroupEventArgs e = new CancelableGroupEventArgs(group);
			if (this.ActiveGroupChanging != null)
				this.ActiveGroupChanging(this, e);
			if (e.Cancel)
				return false;
			this.activeGroup = group;
			if (group != null)
				this.activeItem = null;
			this.Invalidate();
			if (this.ActiveGroupChanged != null)
				this.ActiveGroupChanged(this, new GroupEventArgs(group));
			return true;
		}

		/// <summary>Makes the item the active one unless ActiveItemChanging cancels it (then no group is active); false when cancelled.</summary>
		private bool SetActiveItem(UltraExplorerBarItem item)
		{
			if (item == this.activeItem)
				return true;
			CancelableItemEventArgs e = new CancelableItemEventArgs(item);
			if (this.ActiveItemChanging != null)
				this.ActiveItemChanging(this, e);
			if (e.Cancel)
				return false;
			this.activeItem = item;
			if (item != null)
				this.activeGroup = null;
			this.Invalidate();
			if (this.ActiveItemChanged != null)
				this.ActiveItemChanged(this, new ItemEventArgs(item));
			return true;
		}

		/// <summary>A press on a group's header (after it is selected, expanded or collapsed): the group becomes the active one, a left press is a GroupClick and may start a drag.</summary>
		private void OnHeaderPressed(UltraExplorerBarGroup group, MouseEventArgs e)
		{
			this.SetActiveGroup(group);
			if (e.Button != MouseButtons.Left)
				return;
			if (this.GroupClick != null)
				this.GroupClick(this, new GroupEventArgs(group));
			this.PressForDrag(null, group, e);
		}

		/// <summary>A left press on an item: it becomes the active item; the first press is an ItemClick, the second of a double-click an ItemDoubleClick; it may start a drag.</summary>
		private void OnItemPressed(UltraExplorerBarItem item, MouseEventArgs e)
		{
			this.SetActiveItem(item);
			if (e.Clicks == 2)
			{
				if (this.ItemDoubleClick != null)
					this.ItemDoubleClick(this, new ItemEventArgs(item));
			}
			else if (this.ItemClick != null)
				this.ItemClick(this, new ItemEventArgs(item));
			this.PressForDrag(item, null, e);
		}

		/// <summary>Raised before an item's check changes; false when ItemCheckStateChanging cancels the change.</summary>
		internal bool OnItemCheckStateChanging(UltraExplorerBarItem item)
		{
			CancelableItemEventArgs e = new CancelableItemEventArgs(item);
			if (this.ItemCheckStateChanging != null)
				this.ItemCheckStateChanging(this, e);
			return !e.Cancel;
		}

		/// <summary>A right-click raises ContextMenuInitializing; unless it is cancelled, and while ShowDefaultContextMenu is on, the default menu shows
		/// for the item or group header the press was on where AllowEdit lets its text be edited: Rename, which edits it in place.</summary>
		private void OnRightClick(MouseEventArgs e)
		{
			CancelableContextMenuInitializingEventArgs args = new CancelableContextMenuInitializingEventArgs();
			if (this.ContextMenuInitializing != null)
				this.ContextMenuInitializing(this, args);
			if (args.Cancel || !this.ShowDefaultContextMenu)
				return;
			UltraExplorerBarItem item = this.ItemAt(this.pressPoint);
			UltraExplorerBarGroup group = item == null ? this.HeaderAt(this.pressPoint) : null;
			if (item == null ? group == null || !this.AllowsEdit(group) : !this.AllowsEdit(item))
				return;
			ContextMenuStrip menu = new ContextMenuStrip();
			menu.Items.Add("Rename", null, (sender, ev) => this.EnterEditMode(item, group));
			menu.Closed += (sender, ev) => this.BeginInvoke(new MethodInvoker(menu.Dispose));
			menu.Show(this, e.Location);
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			if (e.Button == MouseButtons.Right)
				this.OnRightClick(e);
			else if (e.Button == MouseButtons.Left)
				this.Drop(e);
		}
	}
}
