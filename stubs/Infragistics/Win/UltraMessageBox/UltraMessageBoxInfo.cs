// Stand-in for the vendor control library (not its code): what one message box shows.
using System;

namespace Infragistics.Win.UltraMessageBox
{
	public class UltraMessageBoxInfo
	{
		public string Caption { get; set; }
		public string Header { get; set; }
		public string Text { get; set; }
		public string Footer { get; set; }
		public System.Windows.Forms.MessageBoxButtons Buttons { get; set; }
		public System.Windows.Forms.MessageBoxIcon Icon { get; set; }
	}
}
