// Stand-in for the vendor control library (not its code): a print preview dialog.
using System;
using System.ComponentModel;

namespace Infragistics.Win.Printing
{
	public class UltraPrintPreviewDialog : System.Windows.Forms.PrintPreviewDialog
	{
		public PrintPreviewSettings PreviewSettings { get; } = new PrintPreviewSettings();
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
