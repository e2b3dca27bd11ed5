// Stand-in for the vendor control library (not its code): base of a tree's column collections, with the enumerator of their columns.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public abstract class TreeColumnsCollection
	{
		/// <summary>Enumerates the columns of a collection.</summary>
		public class UltraTreeNodeColumnEnumerator : IEnumerator<UltraTreeNodeColumn>
		{
			private readonly IEnumerator<UltraTreeNodeColumn> inner;

			internal UltraTreeNodeColumnEnumerator(IEnumerable<UltraTreeNodeColumn> columns)
			{
				this.inner = columns.GetEnumerator();
			}

			public UltraTreeNodeColumn Current
			{
				get { return this.inner.Current; }
			}

			object IEnumerator.Current
			{
				get { return this.inner.Current; }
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
}
