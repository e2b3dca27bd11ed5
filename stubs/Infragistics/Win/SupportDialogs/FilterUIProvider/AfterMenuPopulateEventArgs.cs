// Stand-in for the vendor control library (not its code): the arguments of an AfterMenuPopulate event.
using System;
using System.Collections.Generic;

namespace Infragistics.Win.SupportDialogs.FilterUIProvider
{
	public class AfterMenuPopulateEventArgs : EventArgs
	{
		public Infragistics.Win.UltraWinGrid.ColumnFilter ColumnFilter { get; set; }
		public IList<FilterTool> MenuItems { get; set; }
	}
}
