// Stand-in for the vendor control library (not its code): the data of the Word writer's ExportEnding event.
using System;
using System.ComponentModel;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class ExportEndingEventArgs : EventArgs
	{
		public ExportEndingEventArgs(bool canceled, WordDocumentWriter wordDocumentWriter)
		{
			this.Canceled = canceled;
			this.WordDocumentWriter = wordDocumentWriter;
		}

		public bool Canceled { get; private set; }
		public WordDocumentWriter WordDocumentWriter { get; private set; }
	}
}
