// Stand-in for the vendor control library (not its code): the page setup dialog of a schedule print document (the WinForms page setup for its settings, a plain one for orientation and margins where no printer is installed, with Print and Print Preview buttons that raise their request events).
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraPageSetup : Form
	{
		private readonly PageSetupDialog pageSetup = new PageSetupDialog();

		public UltraPageSetup(UltraSchedulePrintDocument printDocument) : this(printDocument, printDocument.PrintStyle)
		{
		}

		public UltraPageSetup(UltraSchedulePrintDocument printDocument, SchedulePrintStyle printStyle)
		{
			this.PrintDocument = printDocument;
			this.PrintStyle = printStyle;
			this.pageSetup.Document = printDocument;
			this.Text = "Page Setup: " + printStyle;
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.StartPosition = FormStartPosition.CenterParent;

			FlowLayoutPanel buttons = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.RightToLeft, WrapContents = false };
			this.OkButton = new Button { Text = "OK", DialogResult = DialogResult.OK };
			this.CancelDialogButton = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel };
			this.PrintButton = new Button { Text = "Print..." };
			this.PreviewButton = new Button { Text = "Print Preview" };
			this.PageButton = new Button { Text = "Page..." };
			this.PrintButton.Click += (s, e) => { this.OnPrintDialogRequested(EventArgs.Empty); this.DialogResult = DialogResult.OK; };
			this.PreviewButton.Click += (s, e) => { this.OnPrintPreviewRequested(EventArgs.Empty); this.DialogResult = DialogResult.OK; };
			this.PageButton.Click += (s, e) => this.ShowPageDialog();
			buttons.Controls.AddRange(new Control[] { this.CancelDialogButton, this.OkButton, this.PreviewButton, this.PrintButton, this.PageButton });
			foreach (Control button in buttons.Controls)
				button.AutoSize = true;
			this.ClientSize = buttons.PreferredSize;
			this.Controls.Add(buttons);
			this.AcceptButton = this.OkButton;
			this.CancelButton = this.CancelDialogButton;
		}

		public UltraSchedulePrintDocument PrintDocument { get; private set; }
		public SchedulePrintStyle PrintStyle { get; private set; }
		public Button OkButton { get; private set; }
		public Button CancelDialogButton { get; private set; }
		public Button PrintButton { get; private set; }
		public Button PreviewButton { get; private set; }
		public Button PageButton { get; private set; }

		/// <summary>The Page... button: the WinForms page setup, or where no printer is installed (which it refuses) a plain one
		/// for the document's orientation and margins (in inches).</summary>
		private void ShowPageDialog()
		{
			if (System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0)
			{
				this.pageSetup.ShowDialog(this);
				return;
			}
			System.Drawing.Printing.Margins margins = this.PrintDocument.PageMargins;
			using (Form page = new Form { Text = "Page Setup", FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent, ClientSize = new System.Drawing.Size(260, 155), MinimizeBox = false, MaximizeBox = false })
			{
				RadioButton portrait = new RadioButton { Text = "Portrait", Bounds = new System.Drawing.Rectangle(10, 10, 110, 22), Checked = !this.PrintDocument.Landscape };
				RadioButton landscape = new RadioButton { Text = "Landscape", Bounds = new System.Drawing.Rectangle(130, 10, 110, 22), Checked = this.PrintDocument.Landscape };
				page.Controls.AddRange(new Control[] { portrait, landscape });
				string[] names = { "Left:", "Right:", "Top:", "Bottom:" };
				int[] values = { margins.Left, margins.Right, margins.Top, margins.Bottom };
				NumericUpDown[] boxes = new NumericUpDown[4];
				for (int i = 0; i < 4; i++)
				{
					page.Controls.Add(new Label { Text = names[i], Bounds = new System.Drawing.Rectangle(10 + 125 * (i % 2), 45 + 35 * (i / 2), 50, 22) });
					boxes[i] = new NumericUpDown { DecimalPlaces = 2, Increment = 0.25m, Maximum = 5, Value = values[i] / 100m, Bounds = new System.Drawing.Rectangle(60 + 125 * (i % 2), 43 + 35 * (i / 2), 65, 22) };
					page.Controls.Add(boxes[i]);
				}
				Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Bounds = new System.Drawing.Rectangle(90, 118, 75, 27) };
				Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Bounds = new System.Drawing.Rectangle(175, 118, 75, 27) };
				page.Controls.AddRange(new Control[] { ok, cancel });
				page.AcceptButton = ok;
				page.CancelButton = cancel;
				if (page.ShowDialog(this) != DialogResult.OK)
					return;
				this.PrintDocument.DefaultPageSettings.Landscape = landscape.Checked;
				this.PrintDocument.DefaultPageSettings.Margins = new System.Drawing.Printing.Margins((int)(boxes[0].Value * 100), (int)(boxes[1].Value * 100), (int)(boxes[2].Value * 100), (int)(boxes[3].Value * 100));
			}
		}

		/// <summary>Raised when the dialog's Print button is clicked (the dialog closes).</summary>
		public event EventHandler PrintDialogRequested;

		/// <summary>Raised when the dialog's Print Preview button is clicked (the dialog closes).</summary>
		public event EventHandler PrintPreviewRequested;

		protected virtual void OnPrintDialogRequested(EventArgs e)
		{
			if (this.PrintDialogRequested != null)
				this.PrintDialogRequested(this, e);
		}

		protected virtual void OnPrintPreviewRequested(EventArgs e)
		{
			if (this.PrintPreviewRequested != null)
				this.PrintPreviewRequested(this, e);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				this.pageSetup.Dispose();
			base.Dispose(disposing);
		}
	}
}
