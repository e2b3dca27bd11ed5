// Stand-in for the vendor control library (not its code): the PosChanged enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public enum PosChanged
	{
		Moved,
		Sized,
		Swapped
	}
}
