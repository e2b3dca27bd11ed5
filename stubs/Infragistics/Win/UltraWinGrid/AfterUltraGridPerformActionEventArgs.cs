// Stand-in for the vendor control library (not its code): the arguments of a AfterUltraGridPerformAction event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class AfterUltraGridPerformActionEventArgs : EventArgs
	{
		public UltraGridAction UltraGridAction { get; set; }
	}
}
