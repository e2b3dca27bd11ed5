// Stand-in for the vendor control library (not its code): the column groups of a band.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class GroupsCollection : IEnumerable<UltraGridGroup>
	{
		private readonly List<UltraGridGroup> groups = new List<UltraGridGroup>();
		private readonly UltraGridBand band;

		public GroupsCollection()
		{
		}

		internal GroupsCollection(UltraGridBand band)
		{
			this.band = band;
		}

		/// <summary>Adds the designer's groups to the band.</summary>
		public void AddRange(UltraGridGroup[] groups)
		{
			foreach (UltraGridGroup group in groups)
			{
				group.Band = this.band;
				this.groups.Add(group);
			}
		}

		/// <summary>Adds a group with no key to the band.</summary>
		public UltraGridGroup Add()
		{
			return this.Add(null);
		}

		/// <summary>Adds a group with the key to the band.</summary>
		public UltraGridGroup Add(string key)
		{
			UltraGridGroup group = new UltraGridGroup(this.band) { Key = key };
			this.groups.Add(group);
			return group;
		}

		public UltraGridGroup this[string key]
		{
			get
			{
				foreach (UltraGridGroup group in this.groups)
					if (group.Key == key)
						return group;
				throw new System.ArgumentException("No group with the key '" + key + "'.", "key");
			}
		}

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
