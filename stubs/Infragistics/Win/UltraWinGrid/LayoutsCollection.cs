// Stand-in for the vendor control library (not its code): the layouts a grid keeps besides its display layout (e.g. snapshots to load back).
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class LayoutsCollection
	{
		private readonly List<UltraGridLayout> layouts = new List<UltraGridLayout>();

		public int Count
		{
			get { return this.layouts.Count; }
		}

		public UltraGridLayout this[int index]
		{
			get { return this.layouts[index]; }
		}

		public int Add(UltraGridLayout layout)
		{
			this.layouts.Add(layout);
			return this.layouts.Count - 1;
		}

		/// <summary>Adds a layout given as an object (as Clone returns it).</summary>
		public int Add(object layout)
		{
			return this.Add((UltraGridLayout)layout);
		}
	}
}
