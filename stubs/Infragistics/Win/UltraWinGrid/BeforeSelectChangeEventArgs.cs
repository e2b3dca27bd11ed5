// Stand-in for the vendor control library (not its code): data for the grid's BeforeSelectChange event (cancelable).
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class BeforeSelectChangeEventArgs : CancelEventArgs
	{
		public BeforeSelectChangeEventArgs(Type type)
		{
			this.Type = type;
		}

		/// <summary>The kind of item whose selection is about to change.</summary>
		public Type Type { get; private set; }
	}
}
