// Stand-in for the vendor control library (not its code): the columns of a group, each on its level of the group (a band's LevelCount
// gives it several levels, one above another: UltraGrid.GroupLevels.cs).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class GroupColumnsCollection : IEnumerable<UltraGridColumn>
	{
		private readonly List<UltraGridColumn> columns = new List<UltraGridColumn>();
		private readonly Dictionary<UltraGridColumn, int> levels = new Dictionary<UltraGridColumn, int>();

		internal GroupColumnsCollection(UltraGridGroup group)
		{
			this.Group = group;
		}

		public UltraGridGroup Group { get; private set; }

		/// <summary>Puts the column into the group on the level (0 the top one).</summary>
		public void Add(UltraGridColumn column, int level)
		{
			this.columns.Remove(column);
			this.columns.Add(column);
			this.levels[column] = level;
		}

		/// <summary>The level the column is on in the group.</summary>
		internal int LevelOf(UltraGridColumn column)
		{
			int level;
			return this.levels.TryGetValue(column, out level) ? level : 0;
		}

		public int Count
		{
			get { return this.columns.Count; }
		}

		public UltraGridColumn this[int index]
		{
			get { return this.columns[index]; }
		}

		public IEnumerator<UltraGridColumn> GetEnumerator()
		{
			return this.columns.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
