// Stand-in for the vendor control library (not its code): the explorer bar's ExplorerBar style (every group one below another, a header click expanding or collapsing its group, the bar scrolling while the groups are taller than it).
using System.Drawing;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public partial class UltraExplorerBar
	{
		/// <summary>Whether the style is ExplorerBar (the default).</summary>
		private bool IsExplorerBarStyle
		{
			get { return this.style == UltraExplorerBarStyle.ExplorerBar; }
		}

		/// <summary>The group's header in the ExplorerBar style: below the groups before it, each its header, its items or container and GroupSpacing, less what the bar is scrolled by.</summary>
		private Rectangle GetStackedHeaderBounds(int index)
		{
			int scrolled = this.itemScrollBar.Visible ? this.itemScrollBar.Value : 0;
			int width = this.ClientSize.Width - (this.itemScrollBar.Visible ? this.itemScrollBar.Width : 0);
			return new Rectangle(0, this.StackedTop(index) - scrolled, width, this.HeadersHeight(index, index + 1));
		}

		/// <summary>Where the groups from index on start in the ExplorerBar style, unscrolled.</summary>
		private int StackedTop(int index)
		{
			int top = 0;
			for (int i = 0; i < index; i++)
				top += this.HeadersHeight(i, i + 1) + this.StackedContentHeight(this.groups[i]) + this.GroupSpacing;
			return top;
		}

		/// <summary>The height of all the groups in the ExplorerBar style.</summary>
		private int StackedHeight
		{
			get { return this.groups.Count == 0 ? 0 : this.StackedTop(this.groups.Count) - this.GroupSpacing; }
		}

		/// <summary>The height below a group's header in the ExplorerBar style: none while collapsed; its container's ContainerHeight (its own, else the bar's group settings', else two thirds of the bar's height, as in the Toolbox styles); else its items' lines.</summary>
		private int StackedContentHeight(UltraExplorerBarGroup group)
		{
			if (!group.Expanded)
				return 0;
			if (!group.HasContainer)
				return group.Items.Count * ItemHeight + 8;
			int height = group.Settings.ContainerHeight > 0 ? group.Settings.ContainerHeight : this.GroupSettings.ContainerHeight;
			return height > 0 ? height : this.ClientSize.Height * 2 / 3;
		}

		/// <summary>Where the group's items or container show: in the ExplorerBar style right below its header, in the others the selected group's in ContentBounds; empty where none show.</summary>
		private Rectangle GetContentBounds(UltraExplorerBarGroup group)
		{
			if (!this.IsExplorerBarStyle)
				return group == this.SelectedGroup ? this.ContentBounds : Rectangle.Empty;
			Rectangle header = this.GetStackedHeaderBounds(this.groups.IndexOf(group));
			return new Rectangle(header.X, header.Bottom, header.Width, this.StackedContentHeight(group));
		}

		/// <summary>A header click in the ExplorerBar style collapses an expanded group and expands a collapsed one, raising GroupCollapsing or GroupExpanding first (cancelable), GroupCollapsed or GroupExpanded after.</summary>
		private void ToggleExpanded(UltraExplorerBarGroup group)
		{
			CancelableGroupEventArgs e = new CancelableGroupEventArgs(group);
			CancelableGroupEventHandler changing = group.Expanded ? this.GroupCollapsing : this.GroupExpanding;
			if (changing != null)
				changing(this, e);
			if (e.Cancel)
				return;
			group.Expanded = !group.Expanded;
			GroupEventHandler changed = group.Expanded ? this.GroupExpanded : this.GroupCollapsed;
			if (changed != null)
				changed(this, new GroupEventArgs(group));
		}
	}
}
