// Stand-in for the vendor control library (not its code): the bands of a grid layout.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class BandsCollection : IEnumerable<UltraGridBand>
	{
		private readonly List<UltraGridBand> bands = new List<UltraGridBand>();

		public int Count
		{
			get { return this.bands.Count; }
		}

		/// <summary>The band with the key.</summary>
		public UltraGridBand this[string key]
		{
			get
			{
				foreach (UltraGridBand band in this)
					if (band.Key == key)
						return band;
				throw new System.ArgumentException("No band with the key '" + key + "'.", "key");
			}
		}

		public UltraGridBand this[int index]
		{
			get { return this.bands[index]; }
		}

		internal void Add(UltraGridBand band)
		{
			band.Layout = this.Layout;
			this.bands.Add(band);
		}

		/// <summary>A top designer band replaces the first band; a child band is added under the band of its parent index.</summary>
		internal void AddDesignerBand(UltraGridBand band)
		{
			band.Layout = this.Layout;
			if (band.ParentIndex < 0)
				this.bands[0] = band;
			else
			{
				band.ParentBand = this.bands[band.ParentIndex];
				this.bands.Add(band);
			}
		}

		public BandEnumerator GetEnumerator()
		{
			return new BandEnumerator(this.bands.GetEnumerator());
		}

		IEnumerator<UltraGridBand> IEnumerable<UltraGridBand>.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		/// <summary>Drops every band but the first (the grid does this before it builds the bands of a new data source).</summary>
		internal void RemoveChildBands() { if (this.bands.Count > 1) this.bands.RemoveRange(1, this.bands.Count - 1); }
		/// <summary>The layout the bands belong to (set on each band added).</summary>
		internal UltraGridLayout Layout { get; set; }
	}
}
