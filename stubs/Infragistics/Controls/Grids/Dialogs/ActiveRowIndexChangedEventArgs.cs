// Stand-in for the vendor control library (not its code): the active level of the sort dialog moved.
using System;

namespace Infragistics.Controls.Grids.Dialogs
{
	internal class ActiveRowIndexChangedEventArgs : EventArgs
	{
		public ActiveRowIndexChangedEventArgs(int? oldActiveRowIndex, int? newActiveRowIndex)
		{
			this.OldActiveRowIndex = oldActiveRowIndex;
			this.NewActiveRowIndex = newActiveRowIndex;
		}

		public int? OldActiveRowIndex { get; private set; }

		public int? NewActiveRowIndex { get; private set; }
	}
}
