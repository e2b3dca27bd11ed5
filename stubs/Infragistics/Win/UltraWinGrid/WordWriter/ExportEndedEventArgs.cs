// Stand-in for the vendor control library (not its code): the data of the Word writer's ExportEnded event.
using System;
using System.ComponentModel;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class ExportEndedEventArgs : EventArgs
	{
		public ExportEndedEventArgs(bool canceled)
		{
			this.Canceled = canceled;
		}

		public bool Canceled { get; private set; }
	}
}
