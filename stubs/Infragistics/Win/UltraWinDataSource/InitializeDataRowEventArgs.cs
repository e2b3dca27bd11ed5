// Stand-in for the vendor control library (not its code): data for a data source's setup of a new row.
using System;

namespace Infragistics.Win.UltraWinDataSource
{
	public class InitializeDataRowEventArgs : EventArgs
	{
		public InitializeDataRowEventArgs(UltraDataRow row)
		{
			this.Row = row;
		}

		public UltraDataRow Row { get; private set; }
	}
}
