// Stand-in for the vendor control library (not its code): the column groups of a band.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class GroupsCollection : IEnumerable<UltraGridGroup>
	{
		private readonly List<UltraGridGroup> groups = new List<UltraGridGroup>();

		public int Count
		{
			get { return this.groups.Count; }
		}

		public UltraGridGroup this[int index]
		{
			get { return this.groups[index]; }
		}

		public IEnumerator<UltraGridGroup> GetEnumerator()
		{
			return this.groups.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
