// Stand-in for the vendor control library (not its code): the arguments of the event raised before the application menu shows: the tool whose content it shows.
using System;

namespace Infragistics.Win.UltraWinToolbars
{
	public class BeforeApplicationMenu2010DisplayedEventArgs : EventArgs
	{
		public PopupToolBase ActiveContentTool { get; set; }
	}
}
