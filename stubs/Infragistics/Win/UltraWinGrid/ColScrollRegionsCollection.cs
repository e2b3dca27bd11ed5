// Stand-in for the vendor control library (not its code): the grid's column scroll regions (the stand-in grid has one).
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class ColScrollRegionsCollection
	{
		private readonly List<ColScrollRegion> regions = new List<ColScrollRegion>();

		internal ColScrollRegionsCollection(ColScrollRegion first)
		{
			this.regions.Add(first);
		}

		public int Count
		{
			get { return this.regions.Count; }
		}

		public ColScrollRegion this[int index]
		{
			get { return this.regions[index]; }
		}
	}
}
