// Stand-in for the vendor control library (not its code): data of the event raised after a selection change.
using System;
using Infragistics.Win.UIActionNotification;

namespace Infragistics.Win.UltraWinPivotGrid
{
	public class SelectionChangedEventArgs : EventArgs
	{
		public SelectionChangedEventArgs(UIAction action, SelectionChangeType changeType)
		{
			this.Action = action;
			this.ChangeType = changeType;
		}

		public UIAction Action { get; private set; }
		public SelectionChangeType ChangeType { get; private set; }
	}
}
