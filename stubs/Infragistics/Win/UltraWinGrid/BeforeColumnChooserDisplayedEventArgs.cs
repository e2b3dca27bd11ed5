// Stand-in for the vendor control library (not its code): the arguments of a BeforeColumnChooserDisplayed event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeColumnChooserDisplayedEventArgs : CancelEventArgs
	{
		public ColumnChooserDialog Dialog { get; set; }
	}
}
