// Stand-in for the vendor control library (not its code): the arguments of a PropertyChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win
{
	public class PropertyChangedEventArgs : EventArgs
	{
		public Infragistics.Shared.PropChangeInfo ChangeInfo { get; set; }
	}
}
