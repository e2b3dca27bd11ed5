// Stand-in for the vendor control library (not its code): the data of the Excel exporter's InitializeRow event: skip the row or its descendants, or stop the export.
using System;
using System.ComponentModel;
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
	public class ExcelExportInitializeRowEventArgs : EventArgs
	{
		private readonly ProcessRowParams processRowParams;

		public ExcelExportInitializeRowEventArgs(ProcessRowParams processRowParams, UltraGridRow row, int currentRowIndex)
		{
			this.processRowParams = processRowParams;
			this.Row = row;
			this.CurrentRowIndex = currentRowIndex;
		}

		public UltraGridRow Row { get; private set; }
		/// <summary>The worksheet row (zero-based) the row goes to.</summary>
		public int CurrentRowIndex { get; private set; }
		/// <summary>Leaves the row (and its descendants) out.</summary>
		public bool SkipRow { get; set; }

		public bool SkipDescendants
		{
			get { return this.processRowParams.SkipDescendants; }
			set { this.processRowParams.SkipDescendants = value; }
		}

		/// <summary>Stops the export after this row.</summary>
		public bool TerminateExport
		{
			get { return this.processRowParams.TerminateExport; }
			set { this.processRowParams.TerminateExport = value; }
		}
	}
}
