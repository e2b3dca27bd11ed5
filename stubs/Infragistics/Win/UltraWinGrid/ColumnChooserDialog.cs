// Stand-in for the vendor control library (not its code): the dialog that holds a column chooser.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnChooserDialog : System.Windows.Forms.Form
	{
		public UltraGridColumnChooser ColumnChooserControl { get; } = new UltraGridColumnChooser();
	}
}
