// Stand-in for the vendor control library (not its code): the data of the Word writer's HeaderRowExporting event (Cancel leaves the header row out).
using System;
using System.ComponentModel;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class HeaderRowExportingEventArgs : CancelEventArgs
	{
		public HeaderRowExportingEventArgs(UltraGridBand band)
		{
			this.Band = band;
		}

		public UltraGridBand Band { get; private set; }
	}
}
