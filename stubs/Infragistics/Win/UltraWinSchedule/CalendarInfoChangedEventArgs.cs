// Stand-in for the vendor control library (not its code): the arguments of the calendar info's CalendarInfoChanged event (the change notice).
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class CalendarInfoChangedEventArgs : EventArgs
	{
		public CalendarInfoChangedEventArgs(Infragistics.Shared.PropChangeInfo propChangeInfo)
		{
			this.PropChangeInfo = propChangeInfo;
		}

		public Infragistics.Shared.PropChangeInfo PropChangeInfo { get; private set; }
	}
}
