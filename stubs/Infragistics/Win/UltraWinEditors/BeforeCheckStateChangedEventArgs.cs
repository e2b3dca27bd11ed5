// Stand-in for the vendor control library (not its code): the arguments of a BeforeCheckStateChanged event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class BeforeCheckStateChangedEventArgs : CancelEventArgs
	{
		public EditorButtonBase Button { get; set; }
		public System.Windows.Forms.CheckState NewCheckState { get; set; }
	}
}
