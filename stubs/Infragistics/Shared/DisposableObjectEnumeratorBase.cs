// Stand-in for the vendor control library (not its code): base of the typed enumerators of the library's collections.
using System.Collections;

namespace Infragistics.Shared
{
	public abstract class DisposableObjectEnumeratorBase : IEnumerator
	{
		private readonly IEnumerator inner;

		protected DisposableObjectEnumeratorBase(IEnumerable collection)
		{
			this.inner = collection.GetEnumerator();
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
	}
}
