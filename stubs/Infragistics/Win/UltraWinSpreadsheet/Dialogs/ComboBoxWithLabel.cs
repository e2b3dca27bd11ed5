// Stand-in for the vendor control library (not its code): the sort dialog's column combo box with its "Sort by" label.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSpreadsheet.Dialogs
{
	internal class ComboBoxWithLabel : ComboBox
	{
		public ComboBoxWithLabel()
		{
			this.DropDownStyle = ComboBoxStyle.DropDownList;
		}

		public string LabelText { get; set; }
	}
}
