// Stand-in for the vendor control library (not its code): the arguments of a AfterRowFilterChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class AfterRowFilterChangedEventArgs : EventArgs
	{
		public UltraGridColumn Column { get; set; }
		public ColumnFilter NewColumnFilter { get; set; }
		public RowsCollection Rows { get; set; }
	}
}
