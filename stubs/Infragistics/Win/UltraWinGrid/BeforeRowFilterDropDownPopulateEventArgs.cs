// Stand-in for the vendor control library (not its code): the arguments of a BeforeRowFilterDropDownPopulate event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeRowFilterDropDownPopulateEventArgs : CancelEventArgs
	{
		public UltraGridColumn Column { get; set; }
		public Infragistics.Win.ValueList ValueList { get; set; }
		public bool Handled { get; set; }
	}
}
