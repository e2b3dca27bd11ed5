// Stand-in for the vendor control library (not its code): a control that shows and edits one cell of the row in a row edit template.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridCellProxy : System.Windows.Forms.Control
	{
		public string ColumnKey { get; set; }
	}
}
