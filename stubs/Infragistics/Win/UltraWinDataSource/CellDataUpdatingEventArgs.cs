// Stand-in for the vendor control library (not its code): the arguments of a CellDataUpdating event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinDataSource
{
	public class CellDataUpdatingEventArgs : CancelEventArgs
	{
		public UltraDataRow Row { get; set; }
		public UltraDataColumn Column { get; set; }
		public object NewValue { get; set; }
		/// <summary>Whether the row keeps the new value (else the next read asks CellDataRequested again).</summary>
		public bool CacheData { get; set; } = true;
	}
}
