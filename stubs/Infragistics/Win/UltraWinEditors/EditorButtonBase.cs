// Stand-in for the vendor control library (not its code): the base of the buttons an editor shows beside its text.
using System;

namespace Infragistics.Win.UltraWinEditors
{
	public class EditorButtonBase
	{
		public string Key { get; set; }
	}
}
