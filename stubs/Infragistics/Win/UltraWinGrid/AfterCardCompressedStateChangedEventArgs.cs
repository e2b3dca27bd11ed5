// Stand-in for the vendor control library (not its code): the arguments of a AfterCardCompressedStateChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class AfterCardCompressedStateChangedEventArgs : EventArgs
	{
		public UltraGridRow Row { get; set; }
	}
}
