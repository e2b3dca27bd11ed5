// Stand-in for the vendor control library (not its code): data for the grid's AfterSelectChange event.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class AfterSelectChangeEventArgs : EventArgs
	{
		public AfterSelectChangeEventArgs(Type type)
		{
			this.Type = type;
		}

		/// <summary>The kind of item whose selection changed.</summary>
		public Type Type { get; private set; }
	}
}
