// Stand-in for the vendor control library (not its code): the arguments of the event raised for each saved tab while a tabbed MDI layout is loaded.
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class RestoreTabEventArgs : EventArgs
	{
		public RestoreTabEventArgs(MdiTab tab)
		{
			this.Tab = tab;
		}

		/// <summary>The saved tab (with the PersistedInfo stored for it).</summary>
		public MdiTab Tab { get; private set; }

		/// <summary>The form a handler opens for the tab (none: the tab is dropped).</summary>
		public Form Form { get; set; }

		/// <summary>Whether the tab's form was visible when the layout was saved.</summary>
		public bool WasVisible { get; internal set; } = true;
	}
}
