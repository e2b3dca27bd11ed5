// Stand-in for the vendor control library (not its code): the arguments of a AfterColPosChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class AfterColPosChangedEventArgs : EventArgs
	{

	}
}
