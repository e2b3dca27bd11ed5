// Stand-in for the vendor control library (not its code): the arguments of a InitializeGroupByRow event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class InitializeGroupByRowEventArgs : EventArgs
	{
		public UltraGridGroupByRow Row { get; set; }
	}
}
