// Stand-in for the vendor control library (not its code): what the grid calls while the document exporter writes it: hands each step to the exporter and keeps the report parts written so far.
using System.Collections.Generic;
using Infragistics.Documents.Reports.Report.Band;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Tree;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	internal class UltraGridExporterHelper : IUltraGridExporter
	{
		private readonly UltraGridDocumentExporter exporter;
		private readonly Stack<ExportedGridRowInfo> exportedGridRowInfoStack = new Stack<ExportedGridRowInfo>();

		internal UltraGridExporterHelper(UltraGridDocumentExporter exporter, ISection section)
		{
			this.exporter = exporter;
			this.Section = section;
		}

		public ISection Section { get; private set; }
		/// <summary>The report band the grid is written into.</summary>
		public IBand Band { get; set; }
		/// <summary>The tree of the band holding one node for each island of rows.</summary>
		public ITree Tree { get; set; }

		/// <summary>The rows written last, one entry for each level open.</summary>
		public Stack<ExportedGridRowInfo> ExportedGridRowInfoStack
		{
			get { return this.exportedGridRowInfoStack; }
		}

		void IUltraGridExporter.BeginExport(UltraGridLayout exportLayout, RowsCollection rows)
		{
			this.exporter.BeginExportInternal(this, exportLayout, rows);
		}

		void IUltraGridExporter.ProcessRow(UltraGridRow row, ProcessRowParams processRowParams)
		{
			this.exporter.ProcessGridRowInternal(this, row, processRowParams);
		}

		void IUltraGridExporter.EndExport(bool cancelled)
		{
			this.exporter.EndExportInternal(this, cancelled);
		}
	}
}
