// Stand-in for the vendor control library (not its code): the arguments of a RowDeleting event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinDataSource
{
	public class RowDeletingEventArgs : CancelEventArgs
	{
		public UltraDataRow Row { get; set; }
	}
}
