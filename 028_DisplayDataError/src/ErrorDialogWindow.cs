/*
 * Builds a fixed-size modal dialog with a prompt, a text box prefilled with the default cell error
 * text, and OK and Cancel buttons that close it with the matching DialogResult.
 */
using System.Drawing;
using System.Windows.Forms;

namespace DisplayDataError
{
	/// <summary>
	/// Asks for the error text of a cell: OK returns the text typed in txtError, Cancel returns none.
	/// </summary>
	internal class ErrorDialogWindow : Form
	{
		/// <summary>
		/// Internal so the caller can read the typed text after the dialog closes.
		/// </summary>
		internal TextBox txtError;
		private Label lblError;
		private Button btnOK;
		private Button btnCancel;

		public ErrorDialogWindow()
		{
			this.lblError = new Label { Text = Properties.Resources.ErrorDialogPrompt, Location = new Point(12, 12), Size = new Size(300, 20) };
			this.txtError = new TextBox { Name = "txtError", Text = Properties.Resources.CellError, Location = new Point(12, 36), Size = new Size(300, 20) };
			// The button's DialogResult closes a modal dialog with that result, so no click
			// handler is needed.
			this.btnOK = new Button { Name = "btnOK", Text = Properties.Resources.OK, DialogResult = DialogResult.OK, Location = new Point(156, 70), Size = new Size(75, 25) };
			this.btnCancel = new Button { Name = "btnCancel", Text = Properties.Resources.Cancel, DialogResult = DialogResult.Cancel, Location = new Point(237, 70), Size = new Size(75, 25) };
			this.Controls.AddRange(new Control[] { this.lblError, this.txtError, this.btnOK, this.btnCancel });
			// Enter presses OK and Escape presses Cancel.
			this.AcceptButton = this.btnOK;
			this.CancelButton = this.btnCancel;
			this.ClientSize = new Size(324, 107);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = Properties.Resources.ErrorDialogTitle;
		}
	}
}
