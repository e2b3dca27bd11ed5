// Stand-in for the vendor control library (not its code): the arguments of a Band event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BandEventArgs : EventArgs
	{
		public UltraGridBand Band { get; set; }
	}
}
