// Stand-in for the vendor control library (not its code): the arguments of a BeforeRowEditTemplateDisplayed event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeRowEditTemplateDisplayedEventArgs : CancelEventArgs
	{
		public UltraGridRowEditTemplate Template { get; set; }
	}
}
