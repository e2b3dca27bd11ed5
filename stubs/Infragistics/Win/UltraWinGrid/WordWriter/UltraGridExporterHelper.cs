// Stand-in for the vendor control library (not its code): what the grid calls while the Word writer writes it: hands each step to the writer and keeps the rows written.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	internal class UltraGridExporterHelper : IUltraGridExporter
	{
		private readonly UltraGridWordWriter writer;
		private readonly Stack<ExportedGridRowInfo> exportedGridRowInfoStack = new Stack<ExportedGridRowInfo>();

		internal UltraGridExporterHelper(UltraGridWordWriter writer, bool wordDocumentWriterWasCreatedByExporter)
		{
			this.writer = writer;
			this.WordDocumentWriterWasCreatedByExporter = wordDocumentWriterWasCreatedByExporter;
		}

		/// <summary>True when the Word writer made the document writer, so it also ends and closes it.</summary>
		public bool WordDocumentWriterWasCreatedByExporter { get; private set; }

		/// <summary>The rows written, the last on top.</summary>
		public Stack<ExportedGridRowInfo> ExportedGridRowInfoStack
		{
			get { return this.exportedGridRowInfoStack; }
		}

		void IUltraGridExporter.BeginExport(UltraGridLayout exportLayout, RowsCollection rows)
		{
			this.writer.BeginExportInternal(this, exportLayout, rows);
		}

		void IUltraGridExporter.ProcessRow(UltraGridRow row, ProcessRowParams processRowParams)
		{
			this.writer.ProcessGridRowInternal(this, row, processRowParams);
		}

		void IUltraGridExporter.EndExport(bool cancelled)
		{
			this.writer.EndExportInternal(this, cancelled);
		}
	}
}
