// Stand-in for the vendor control library (not its code): the node settings of each tree level, made on first use.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class NodeLevelOverridesCollection
	{
		private readonly Dictionary<int, Override> overrides = new Dictionary<int, Override>();

		public Override this[int level]
		{
			get
			{
				Override value;
				if (!this.overrides.TryGetValue(level, out value))
					this.overrides[level] = value = new Override();
				return value;
			}
		}

		/// <summary>The levels that have an override, with it.</summary>
		internal IEnumerable<KeyValuePair<int, Override>> Made
		{
			get { return this.overrides; }
		}

		internal Override Find(int level)
		{
			Override value;
			return this.overrides.TryGetValue(level, out value) ? value : null;
		}
	}
}
