// Stand-in for the vendor control library (not its code): the arguments of a RowAdding event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinDataSource
{
	public class RowAddingEventArgs : CancelEventArgs
	{
		public int Index { get; set; }
	}
}
