// Stand-in for the vendor control library (not its code): the column groups of a band in group layout (the rest of the grid is in
// UltraGrid.cs). A band whose RowLayoutStyle is GroupLayout, or one not laid out by rows whose groups hold columns (UltraGrid.GroupLevels.cs),
// shows its columns group by group (the columns in no group first, then
// each group in the order of the band's Groups, by visible position inside it), and a line of group headers above the column
// captions, each spanning its group's columns. Where group collapsing is allowed, a group header shows an indicator and a click
// on the header collapses the group: its columns whose HiddenWhenParentGroupCollapsed is set hide (a group that would show no
// column keeps its first one), and a second click expands it again.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private readonly HashSet<UltraGridGroup> collapsedGroups = new HashSet<UltraGridGroup>();

		internal static UltraGridGroup GroupOf(UltraGridColumn column)
		{
			UltraGridBand band = column.Band;
			// A band that isn't laid out by rows shows the groups that hold its columns (UltraGrid.GroupLevels.cs).
			if (band != null && UsesGroupColumns(band))
				return band.Groups.FirstOrDefault(g => g.Columns.Contains(column));
			if (band == null || band.RowLayoutStyle != RowLayoutStyle.GroupLayout)
				return null;
			RowLayoutColumnInfo info = column.RowLayoutColumnInfo;
			return info.ParentGroup ?? (info.ParentGroupKey == null ? null : band.Groups.FirstOrDefault(g => g.Key == info.ParentGroupKey));
		}

		/// <summary>Where the column sits: 0 outside any group, else one more than its group's index in the band's groups.</summary>
		private static int GroupOrder(UltraGridColumn column)
		{
			UltraGridGroup group = GroupOf(column);
			return group == null ? 0 : column.Band.Groups.ToList().IndexOf(group) + 1;
		}

		/// <summary>Whether the column hides because its group is collapsed.</summary>
		private bool HiddenByCollapsedGroup(UltraGridColumn column)
		{
			UltraGridGroup group = GroupOf(column);
			if (group == null || !this.collapsedGroups.Contains(group) || !column.HiddenWhenParentGroupCollapsed)
				return false;
			List<UltraGridColumn> members = column.Band.Columns.Cast<UltraGridColumn>().Where(c => !c.Hidden && GroupOf(c) == group).OrderBy(c => c.Header.VisiblePosition).ToList();
			return members.Any(c => !c.HiddenWhenParentGroupCollapsed) || members[0] != column;
		}

		private bool AllowsGroupCollapsing(UltraGridBand band)
		{
			DefaultableBoolean allow = band.Override.AllowGroupCollapsing;
			return (allow == DefaultableBoolean.Default ? this.displayLayout.Override.AllowGroupCollapsing : allow) == DefaultableBoolean.True;
		}

		/// <summary>Adds the group header lines (as many as its highest caption takes) above the captions of a band that shows groups.</summary>
		private void AddGroupHeaderLine(RowsCollection rows, List<object> lines)
		{
			if ((rows.Band.RowLayoutStyle != RowLayoutStyle.GroupLayout && !UsesGroupColumns(rows.Band)) || rows.Band.Groups.Count == 0)
				return;
			// Turned captions (GroupHeaderTextOrientation) take as many lines as the highest of them.
			GroupHeaderLine line = new GroupHeaderLine(rows);
			for (int count = rows.Band.Groups.Max(g => this.CaptionLines(g.Header, 0, false)); count > 0; count--)
				lines.Add(line);
		}

		/// <summary>Each shown group with the span of its shown columns on the line at y.</summary>
		private List<KeyValuePair<UltraGridGroup, Rectangle>> GetGroupBounds(UltraGridBand band, int y)
		{
			List<KeyValuePair<UltraGridGroup, Rectangle>> spans = new List<KeyValuePair<UltraGridGroup, Rectangle>>();
			foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(band, y))
			{
				UltraGridGroup group = GroupOf(bounds.Key);
				if (group == null)
					continue;
				int last = spans.Count - 1;
				if (last >= 0 && spans[last].Key == group)
					spans[last] = new KeyValuePair<UltraGridGroup, Rectangle>(group, Rectangle.Union(spans[last].Value, bounds.Value));
				else
					spans.Add(new KeyValuePair<UltraGridGroup, Rectangle>(group, bounds.Value));
			}
			return spans;
		}

		private bool DrawGroupHeaderLine(Graphics graphics, List<object> lines, int index, TextFormatFlags flags)
		{
			GroupHeaderLine line = lines[index] as GroupHeaderLine;
			if (line == null)
				return false;
			if (index > 0 && lines[index - 1] == line)
				return true;
			int y = this.LineTop(index);
			bool collapsing = this.AllowsGroupCollapsing(line.Rows.Band);
			foreach (KeyValuePair<UltraGridGroup, Rectangle> span in this.GetGroupBounds(line.Rows.Band, y))
			{
				Rectangle r = span.Value;
				r.Height = HeaderLineCount(lines, index) * this.LineHeight;
				graphics.FillRectangle(SystemBrushes.Control, r);
				graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1);
				int textLeft = r.X + 3;
				if (collapsing)
				{
					Rectangle box = new Rectangle(r.X + 4, r.Y + (r.Height - 9) / 2, 8, 8);
					graphics.FillRectangle(SystemBrushes.Window, box);
					graphics.DrawRectangle(SystemPens.ControlDark, box);
					graphics.DrawLine(SystemPens.ControlText, box.Left + 2, box.Top + 4, box.Right - 2, box.Top + 4);
					if (this.collapsedGroups.Contains(span.Key))
						graphics.DrawLine(SystemPens.ControlText, box.Left + 4, box.Top + 2, box.Left + 4, box.Bottom - 2);
					textLeft = box.Right + 4;
				}
				Rectangle text = new Rectangle(textLeft, r.Y, System.Math.Max(0, r.Right - textLeft - 2), r.Height);
				if (!TextOrientationInfo.Horizontal.Equals(span.Key.Header.TextOrientationResolved))
					DrawTurnedCaption(graphics, span.Key.Header, this.Font, text, SystemColors.ControlText);
				else
					TextRenderer.DrawText(graphics, span.Key.Header.Caption ?? span.Key.Key, this.Font, text, SystemColors.ControlText, flags);
			}
			return true;
		}

		/// <summary>A press on a group header collapses or expands its group where collapsing is allowed; true when the press was on the group header line.</summary>
		private bool OnGroupHeaderMouseDown(Point point)
		{
			int y;
			GroupHeaderLine line = this.GetLineAt(point, out y) as GroupHeaderLine;
			if (line == null)
				return false;
			if (this.AllowsGroupCollapsing(line.Rows.Band))
				foreach (KeyValuePair<UltraGridGroup, Rectangle> span in this.GetGroupBounds(line.Rows.Band, y))
					if (span.Value.Contains(point) && !this.collapsedGroups.Remove(span.Key))
						this.collapsedGroups.Add(span.Key);
			this.Invalidate();
			return true;
		}

		/// <summary>The line of group headers above a group layout band's column captions.</summary>
		private sealed class GroupHeaderLine : RowsLine
		{
			internal GroupHeaderLine(RowsCollection rows)
				: base(rows)
			{
			}
		}
	}
}
