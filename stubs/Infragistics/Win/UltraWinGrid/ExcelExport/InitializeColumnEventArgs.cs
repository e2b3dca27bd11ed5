// Stand-in for the vendor control library (not its code): the data of the Excel exporter's InitializeColumn event: the Excel format of a column.
using System;
using System.ComponentModel;
using Infragistics.Documents.Excel;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
	public class InitializeColumnEventArgs : EventArgs
	{
		public InitializeColumnEventArgs(UltraGridColumn column, string frameworkFormatStr)
		{
			this.Column = column;
			this.FrameworkFormatStr = frameworkFormatStr;
		}

		public UltraGridColumn Column { get; private set; }
		/// <summary>The column's .NET format.</summary>
		public string FrameworkFormatStr { get; private set; }
		/// <summary>The Excel number format for the column's cells.</summary>
		public string ExcelFormatStr { get; set; }
	}
}
