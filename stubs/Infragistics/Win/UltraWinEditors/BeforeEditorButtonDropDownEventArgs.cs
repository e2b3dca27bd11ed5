// Stand-in for the vendor control library (not its code): the arguments of a BeforeEditorButtonDropDown event.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class BeforeEditorButtonDropDownEventArgs : CancelEventArgs
	{
		public EditorButtonBase Button { get; set; }
	}
}
