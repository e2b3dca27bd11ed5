// Stand-in for the vendor control library (not its code): the settings of the dialog that shows a row edit template.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class RowEditTemplateDialogSettings
	{
		public string Caption { get; set; }
		public System.Windows.Forms.IButtonControl AcceptButton { get; set; }
		public System.Windows.Forms.IButtonControl CancelButton { get; set; }
	}
}
