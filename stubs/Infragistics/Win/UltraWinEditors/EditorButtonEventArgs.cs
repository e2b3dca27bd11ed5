// Stand-in for the vendor control library (not its code): the arguments of a EditorButton event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class EditorButtonEventArgs : EventArgs
	{
		public EditorButtonBase Button { get; set; }
	}
}
