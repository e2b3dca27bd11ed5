// Stand-in for the vendor control library (not its code): the arguments of the event raised for each tab while a tabbed MDI layout is saved.
using System;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class StoreTabEventArgs : EventArgs
	{
		public StoreTabEventArgs(MdiTab tab)
		{
			this.Tab = tab;
		}

		/// <summary>The tab saved; a handler sets its PersistedInfo to what it needs to restore it.</summary>
		public MdiTab Tab { get; private set; }
	}
}
