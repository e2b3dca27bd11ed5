// Stand-in for the vendor control library (not its code): walks the bands of a layout.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class BandEnumerator : IEnumerator<UltraGridBand>
	{
		private readonly IEnumerator<UltraGridBand> inner;

		internal BandEnumerator(IEnumerator<UltraGridBand> inner)
		{
			this.inner = inner;
		}

		public UltraGridBand Current
		{
			get { return this.inner.Current; }
		}

		object IEnumerator.Current
		{
			get { return this.Current; }
		}

		public bool MoveNext()
		{
			return this.inner.MoveNext();
		}

		public void Reset()
		{
			this.inner.Reset();
		}

		public void Dispose()
		{
			this.inner.Dispose();
		}
	}
}
