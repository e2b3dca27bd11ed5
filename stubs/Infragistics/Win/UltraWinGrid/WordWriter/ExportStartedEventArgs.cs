// Stand-in for the vendor control library (not its code): the data of the Word writer's ExportStarted event: the layout and rows exported, the document writer written to.
using System;
using System.ComponentModel;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class ExportStartedEventArgs : EventArgs
	{
		public ExportStartedEventArgs(UltraGridLayout layout, RowsCollection rows, WordDocumentWriter wordDocumentWriter)
		{
			this.Layout = layout;
			this.Rows = rows;
			this.WordDocumentWriter = wordDocumentWriter;
		}

		public UltraGridLayout Layout { get; private set; }
		public RowsCollection Rows { get; private set; }
		public WordDocumentWriter WordDocumentWriter { get; private set; }
	}
}
