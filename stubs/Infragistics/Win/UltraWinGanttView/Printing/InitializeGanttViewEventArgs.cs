// Stand-in for the vendor control library (not its code): the Gantt view a print document prints from, before printing starts.
using System;

namespace Infragistics.Win.UltraWinGanttView.Printing
{
	public class InitializeGanttViewEventArgs : EventArgs
	{
		public InitializeGanttViewEventArgs(UltraGanttView control)
		{
			this.Control = control;
		}

		/// <summary>The copy of the Gantt view that is printed (changes to it leave the view on screen as it is).</summary>
		public UltraGanttView Control { get; private set; }
	}
}
