// Stand-in for the vendor control library (not its code): the page setup dialog of a schedule print document (the WinForms page setup for its settings, with Print and Print Preview buttons that raise their request events).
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
			this.PageButton.Click += (s, e) => this.pageSetup.ShowDialog(this);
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
