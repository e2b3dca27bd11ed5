// Stand-in for the vendor control library (not its code): the data of the Word writer's HeaderCellExporting event: ExportValue (the caption unless set) is written.
using System;
using System.ComponentModel;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public class HeaderCellExportingEventArgs : EventArgs
	{
		internal HeaderCellExportingEventArgs(HeaderBase header, HeaderTypes headerType, WordTableCellSettings tableCellSettings)
		{
			this.Header = header;
			this.HeaderType = headerType;
			this.TableCellSettings = tableCellSettings;
		}

		public HeaderBase Header { get; private set; }
		public HeaderTypes HeaderType { get; private set; }
		public WordTableCellSettings TableCellSettings { get; private set; }

		private object exportValue;
		private bool isExportValueSet;

		/// <summary>The header's caption unless set.</summary>
		public object ExportValue
		{
			get { return this.isExportValueSet ? this.exportValue : this.Header.Caption; }
			set
			{
				this.exportValue = value;
				this.isExportValueSet = true;
			}
		}
	}
}
