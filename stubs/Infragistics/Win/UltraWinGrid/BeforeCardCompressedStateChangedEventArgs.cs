// Stand-in for the vendor control library (not its code): the arguments of a BeforeCardCompressedStateChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeCardCompressedStateChangedEventArgs : CancelEventArgs
	{
		public CardCompressedState NewCompressedState { get; set; }
	}
}
