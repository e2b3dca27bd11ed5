// Stand-in for the vendor control library (not its code): the CardCompressedState enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public enum CardCompressedState
	{
		Expanded,
		Compressed
	}
}
