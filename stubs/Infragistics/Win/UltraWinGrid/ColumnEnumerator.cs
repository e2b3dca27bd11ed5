// Stand-in for the vendor control library (not its code): walks the columns of a band.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnEnumerator : IEnumerator<UltraGridColumn>
	{
		private readonly IEnumerator<UltraGridColumn> inner;

		internal ColumnEnumerator(IEnumerator<UltraGridColumn> inner)
		{
			this.inner = inner;
		}

		public UltraGridColumn Current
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
