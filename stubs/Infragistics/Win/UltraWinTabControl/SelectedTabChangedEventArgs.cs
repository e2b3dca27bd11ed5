// Stand-in for the vendor control library (not its code): the arguments of a SelectedTabChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinTabControl
{
	public class SelectedTabChangedEventArgs : EventArgs
	{
		public UltraTab Tab { get; set; }
		/// <summary>The tab selected before (null when none was).</summary>
		public UltraTab PreviousSelectedTab { get; set; }
	}
}
