// Stand-in for the vendor control library (not its code): the customization dialog about to be shown.
using System;

namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
{
	public class BeforeCustomizationDialogDisplayedEventArgs : EventArgs
	{
		public BeforeCustomizationDialogDisplayedEventArgs(RibbonCustomizationDialog dialog)
		{
			this.Dialog = dialog;
		}

		public RibbonCustomizationDialog Dialog { get; private set; }
	}
}
