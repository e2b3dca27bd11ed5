// Stand-in for the vendor control library (not its code): data for a data source's request for a cell value.
using System;

namespace Infragistics.Win.UltraWinDataSource
{
	public class CellDataRequestedEventArgs : EventArgs
	{
		public bool CacheData { get; set; } = true;
		public CellDataRequestedEventArgs(UltraDataRow row, UltraDataColumn column)
		{
			this.Row = row;
			this.Column = column;
		}

		public UltraDataRow Row { get; private set; }
		public UltraDataColumn Column { get; private set; }

		/// <summary>The value the handler supplies for the cell.</summary>
		public object Data { get; set; }
	}
}
