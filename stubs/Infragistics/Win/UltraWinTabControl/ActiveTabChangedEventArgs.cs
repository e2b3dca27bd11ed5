// Stand-in for the vendor control library (not its code): the arguments of a ActiveTabChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinTabControl
{
	public class ActiveTabChangedEventArgs : EventArgs
	{
		public UltraTab Tab { get; set; }
	}
}
