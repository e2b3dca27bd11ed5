// Stand-in for the vendor control library (not its code): the child bands of a data source band, found by key or index.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinDataSource
{
	public class UltraDataBandsCollection : IEnumerable<UltraDataBand>
	{
		private readonly UltraDataBand owner;
		private readonly List<UltraDataBand> bands = new List<UltraDataBand>();

		internal UltraDataBandsCollection(UltraDataBand owner)
		{
			this.owner = owner;
		}

		public int Count
		{
			get { return this.bands.Count; }
		}

		public UltraDataBand this[int index]
		{
			get { return this.bands[index]; }
		}

		public UltraDataBand this[string key]
		{
			get
			{
				foreach (UltraDataBand band in this.bands)
					if (band.Key == key)
						return band;
				throw new System.ArgumentException("No band with the key '" + key + "'.", "key");
			}
		}

		public UltraDataBand Add(string key)
		{
			UltraDataBand band = new UltraDataBand(this.owner.DataSource, this.owner, key);
			this.bands.Add(band);
			return band;
		}

		/// <summary>Adds the bands the designer writes as child bands of the owner.</summary>
		public void AddRange(object[] bands)
		{
			foreach (UltraDataBand band in bands)
			{
				band.Attach(this.owner.DataSource, this.owner);
				this.bands.Add(band);
			}
		}

		public IEnumerator<UltraDataBand> GetEnumerator()
		{
			return this.bands.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
