// Stand-in for the vendor control library (not its code): the data of the Word writer's RowExporting event (Cancel leaves the row out).
using System;
using System.ComponentModel;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class RowExportingEventArgs : CancelEventArgs
	{
		public RowExportingEventArgs(UltraGridRow gridRow)
		{
			this.GridRow = gridRow;
		}

		public UltraGridRow GridRow { get; private set; }
	}
}
