// Stand-in for the vendor control library (not its code): walks the rows of a rows collection.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class RowEnumerator : IEnumerator<UltraGridRow>
	{
		private readonly IEnumerator<UltraGridRow> inner;

		internal RowEnumerator(IEnumerator<UltraGridRow> inner)
		{
			this.inner = inner;
		}

		public UltraGridRow Current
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
