// Stand-in for the vendor control library (not its code): data for the grid's AfterHeaderExitEditMode event.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class AfterHeaderExitEditModeEventArgs : EventArgs
	{
		public AfterHeaderExitEditModeEventArgs(HeaderBase header)
		{
			this.Header = header;
		}

		public HeaderBase Header { get; private set; }
	}
}
