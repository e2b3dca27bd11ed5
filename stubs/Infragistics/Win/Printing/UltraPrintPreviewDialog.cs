// Stand-in for the vendor control library (not its code): a print preview dialog.
using System;
using System.ComponentModel;

namespace Infragistics.Win.Printing
{
	public class UltraPrintPreviewDialog : System.Windows.Forms.PrintPreviewDialog
	{
		public PrintPreviewSettings PreviewSettings { get; } = new PrintPreviewSettings();
		/// <summary>Raised before the page setup dialog is shown from the preview (the stand-in shows none of its own).</summary>
		public event PageSetupDialogDisplayingEventHandler PageSetupDialogDisplaying;
		/// <summary>Makes the preview render its pages again.</summary>
		public void InvalidatePreview()
		{
			this.PrintPreviewControl.InvalidatePreview();
		}

		public UltraPrintPreviewDialog()
		{
		}

		public UltraPrintPreviewDialog(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}
	}
}
