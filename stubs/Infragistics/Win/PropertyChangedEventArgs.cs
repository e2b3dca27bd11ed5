// Stand-in for the vendor control library (not its code): the arguments of a PropertyChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win
{
	public class PropertyChangedEventArgs : EventArgs
	{
		public PropertyChangedEventArgs()
		{
		}

		public PropertyChangedEventArgs(Infragistics.Shared.PropChangeInfo changeInfo)
		{
			this.ChangeInfo = changeInfo;
		}

		public Infragistics.Shared.PropChangeInfo ChangeInfo { get; set; }
	}
}
