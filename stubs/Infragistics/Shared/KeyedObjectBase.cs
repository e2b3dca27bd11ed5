// Stand-in for the vendor control library (not its code): a keyed sub-object that knows the collection holding it.
using System;

namespace Infragistics.Shared
{
	[Serializable]
	public abstract class KeyedObjectBase : KeyedSubObjectBase
	{
		public object Collection { get; set; }

		protected void SetInternalKey(string key, bool verify)
		{
			this.Key = key;
		}

		protected string GetInternalKey()
		{
			return this.Key;
		}
	}
}
