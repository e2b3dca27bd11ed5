// Stand-in for the vendor control library (not its code): the dialog that holds a column chooser.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnChooserDialog : System.Windows.Forms.Form
	{
		public UltraGridColumnChooser ColumnChooserControl { get; } = new UltraGridColumnChooser();

		/// <summary>The chooser control fills the dialog.</summary>
		public ColumnChooserDialog()
		{
			this.Text = "Column Chooser";
			this.ShowInTaskbar = false;
			this.ColumnChooserControl.Dock = System.Windows.Forms.DockStyle.Fill;
			this.Controls.Add(this.ColumnChooserControl);
		}
	}
}
