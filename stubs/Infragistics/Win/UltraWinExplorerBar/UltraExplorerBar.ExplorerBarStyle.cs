// Stand-in for the vendor control library (not its code): the explorer bar's ExplorerBar style (the groups one below another, in as many columns as ColumnCount says, a header click expanding or collapsing its group, the bar scrolling while the groups are taller than it).
using System;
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

		/// <summary>The group's header in the ExplorerBar style: at the top of its place (StackedGroupBounds), less what the bar is scrolled by.</summary>
		private Rectangle GetStackedHeaderBounds(int index)
		{
			int scrolled = this.itemScrollBar.Visible ? this.itemScrollBar.Value : 0;
			Rectangle place = this.StackedGroupBounds(index);
			return new Rectangle(place.X, place.Y - scrolled, place.Width, this.HeadersHeight(index, index + 1));
		}

		/// <summary>
		/// The place of the group (its header and its items or container) in the ExplorerBar style, unscrolled: the groups
		/// fill rows of ColumnCount columns (ColumnSpacing apart) inside the bar's Margins, each taking as many columns as its
		/// ColumnsSpanned says (at most ColumnCount); a group that doesn't fit in what is left of a row starts the next one,
		/// GroupSpacing below the row's highest group. In one column the groups stand one below another.
		/// </summary>
		private Rectangle StackedGroupBounds(int index)
		{
			if (index < 0 || index >= this.groups.Count)
				return Rectangle.Empty;
			Rectangle area = this.GroupsArea;
			int width = area.Width - (this.itemScrollBar.Visible ? this.itemScrollBar.Width : 0);
			int columns = Math.Max(1, this.ColumnCount);
			int columnWidth = Math.Max(0, (width - (columns - 1) * this.ColumnSpacing) / columns);
			int column = 0, rowTop = area.Y, rowHeight = 0;
			for (int i = 0; ; i++)
			{
				UltraExplorerBarGroup group = this.groups[i];
				// A hidden group takes no place: the groups after it close up.
				if (!group.Visible)
				{
					if (i == index)
						return new Rectangle(area.X, rowTop, 0, 0);
					continue;
				}
				int span = Math.Min(columns, Math.Max(1, group.ColumnsSpanned));
				if (column > 0 && column + span > columns)
				{
					rowTop += rowHeight + this.GroupSpacing;
					column = 0;
					rowHeight = 0;
				}
				int height = this.HeadersHeight(i, i + 1) + this.StackedContentHeight(group);
				if (i == index)
				{
					int x = area.X + column * (columnWidth + this.ColumnSpacing);
					int right = column + span == columns ? area.X + width : x + span * columnWidth + (span - 1) * this.ColumnSpacing;
					return new Rectangle(x, rowTop, Math.Max(0, right - x), height);
				}
				rowHeight = Math.Max(rowHeight, height);
				column += span;
			}
		}

		/// <summary>The height all the groups need in the ExplorerBar style, from the bar's top to the bottom margin below the lowest.</summary>
		private int StackedHeight
		{
			get
			{
				int bottom = 0;
				for (int i = 0; i < this.groups.Count; i++)
					bottom = Math.Max(bottom, this.StackedGroupBounds(i).Bottom);
				return this.groups.Count == 0 ? 0 : bottom + Math.Max(0, this.Margins.Bottom);
			}
		}

		/// <summary>The height below a group's header in the ExplorerBar style: none while collapsed or hidden; its container's ContainerHeight (its own, else the bar's group settings', else two thirds of the bar's height, as in the Toolbox styles); else its items' lines.</summary>
		private int StackedContentHeight(UltraExplorerBarGroup group)
		{
			if (!group.Expanded || !group.Visible)
				return 0;
			if (!group.HasContainer)
				return this.ItemsHeight(group);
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
