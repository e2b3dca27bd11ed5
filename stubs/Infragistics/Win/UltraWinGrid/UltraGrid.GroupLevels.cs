// Stand-in for the vendor control library (not its code): a band's groups and levels (the rest of the grid is in UltraGrid.cs). A band
// not laid out by rows (RowLayoutStyle None) whose groups hold columns (Groups.Add, group.Columns.Add) shows its columns group by group
// under the group headers (UltraGrid.GroupHeaders.cs); its LevelCount gives each row and its column headers that many levels, one above
// another, each column on its level in its group. A group is as wide as all its columns side by side; each level's columns share that width
// in proportion to their own.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>Whether the band shows its columns in the groups that hold them (not laid out by rows).</summary>
		private static bool UsesGroupColumns(UltraGridBand band)
		{
			return band.RowLayoutStyle == RowLayoutStyle.None && !band.UseRowLayout && band.Groups.Any(g => g.Columns.Count > 0);
		}

		/// <summary>How many levels the band's rows and headers take: its LevelCount where it shows groups, else one.</summary>
		private int LevelCountOf(UltraGridBand band)
		{
			return UsesGroupColumns(band) ? System.Math.Max(1, band.LevelCount) : 1;
		}

		/// <summary>The column's level in its group (the band's last level at most), 0 outside any group.</summary>
		private int LevelOf(UltraGridColumn column)
		{
			UltraGridGroup group = GroupOf(column);
			return group == null ? 0 : System.Math.Min(group.Columns.LevelOf(column), this.LevelCountOf(column.Band) - 1);
		}

		/// <summary>Shares each group's width (its columns side by side) among the columns of each of its levels, in proportion to their widths.</summary>
		private List<KeyValuePair<UltraGridColumn, Rectangle>> SpreadGroupLevels(UltraGridBand band, List<KeyValuePair<UltraGridColumn, Rectangle>> bounds)
		{
			if (this.LevelCountOf(band) <= 1)
				return bounds;
			List<KeyValuePair<UltraGridColumn, Rectangle>> spread = new List<KeyValuePair<UltraGridColumn, Rectangle>>(bounds);
			foreach (IGrouping<UltraGridGroup, int> group in Enumerable.Range(0, bounds.Count).Where(i => GroupOf(bounds[i].Key) != null).GroupBy(i => GroupOf(bounds[i].Key)))
			{
				int left = group.Min(i => bounds[i].Value.Left), right = group.Max(i => bounds[i].Value.Right);
				foreach (IGrouping<int, int> level in group.GroupBy(i => this.LevelOf(bounds[i].Key)))
				{
					int total = level.Sum(i => bounds[i].Value.Width), x = left, last = level.Last();
					foreach (int i in level)
					{
						int width = i == last ? right - x : total == 0 ? 0 : (int)((long)bounds[i].Value.Width * (right - left) / total);
						spread[i] = new KeyValuePair<UltraGridColumn, Rectangle>(bounds[i].Key, new Rectangle(x, bounds[i].Value.Y, width, bounds[i].Value.Height));
						x += width;
					}
				}
			}
			return spread;
		}

		/// <summary>The part of a row's or header's bounds for the column (all its levels) on the column's level.</summary>
		private Rectangle AtLevel(UltraGridColumn column, Rectangle whole)
		{
			int count = this.LevelCountOf(column.Band), level = this.LevelOf(column), height = whole.Height / count;
			return count <= 1 ? whole : new Rectangle(whole.X, whole.Y + level * height, whole.Width, level == count - 1 ? whole.Height - level * height : height);
		}
	}
}
