// Stand-in for the vendor control library (not its code): the arguments of a SpinButtonClick event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class SpinButtonClickEventArgs : EventArgs
	{
		public EditorButtonBase Button { get; set; }
		public SpinButtonItem ButtonType { get; set; }
	}
}
