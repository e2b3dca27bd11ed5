// Stand-in for the vendor control library (not its code): a sub-object with a string Key.
using System;

namespace Infragistics.Shared
{
	[Serializable]
	public abstract class KeyedSubObjectBase : SubObjectBase
	{
		public virtual string Key { get; set; }
	}
}
