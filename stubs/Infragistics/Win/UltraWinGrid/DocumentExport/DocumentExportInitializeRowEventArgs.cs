// Stand-in for the vendor control library (not its code): the data of the document exporter's InitializeRow event: skip the row or its descendants, or stop the export.
using System;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public class DocumentExportInitializeRowEventArgs : EventArgs
	{
		private readonly ProcessRowParams processRowParams;

		internal DocumentExportInitializeRowEventArgs(UltraGridExporterHelper helper, ProcessRowParams processRowParams, UltraGridRow row)
		{
			this.processRowParams = processRowParams;
			this.Row = row;
		}

		public UltraGridRow Row { get; private set; }

		/// <summary>Leaves the row out (and, as the exporter does then, its descendants).</summary>
		public bool SkipRow { get; set; }

		public bool SkipDescendants
		{
			get { return this.processRowParams.SkipDescendants; }
			set { this.processRowParams.SkipDescendants = value; }
		}

		public bool SkipSiblings
		{
			get { return this.processRowParams.SkipSiblings; }
			set { this.processRowParams.SkipSiblings = value; }
		}

		/// <summary>Stops the export after this row.</summary>
		public bool TerminateExport
		{
			get { return this.processRowParams.TerminateExport; }
			set { this.processRowParams.TerminateExport = value; }
		}
	}
}
