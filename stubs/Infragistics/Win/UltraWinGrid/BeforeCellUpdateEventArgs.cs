// Stand-in for the vendor control library (not its code): the arguments of a BeforeCellUpdate event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeCellUpdateEventArgs : CancelEventArgs
	{
		/// <summary>The cell about to take the value.</summary>
		public UltraGridCell Cell { get; internal set; }

		/// <summary>The value the cell is about to take.</summary>
		public object NewValue { get; internal set; }
	}
}
