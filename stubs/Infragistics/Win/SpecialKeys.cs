// Stand-in for the vendor control library (not its code): the modifier keys a key action mapping requires or forbids.
using System;

namespace Infragistics.Win
{
	[Flags]
	public enum SpecialKeys
	{
		None = 0,
		Alt = 1,
		Ctrl = 2,
		Shift = 4,
	}
}
