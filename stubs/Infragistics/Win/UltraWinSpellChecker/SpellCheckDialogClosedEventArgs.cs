// Stand-in for the vendor control library (not its code): arguments of the event raised when the spell check dialog closes.
using System;

namespace Infragistics.Win.UltraWinSpellChecker
{
	public class SpellCheckDialogClosedEventArgs : EventArgs
	{
	}
}
