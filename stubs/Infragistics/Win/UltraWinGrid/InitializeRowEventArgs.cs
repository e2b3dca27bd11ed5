// Stand-in for the vendor control library (not its code): data for the grid's InitializeRow event.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class InitializeRowEventArgs : EventArgs
	{
		public InitializeRowEventArgs(UltraGridRow row, bool reInitialize)
		{
			this.Row = row;
			this.ReInitialize = reInitialize;
		}

		public UltraGridRow Row { get; private set; }

		/// <summary>False the first time a row is initialized.</summary>
		public bool ReInitialize { get; private set; }
	}
}
