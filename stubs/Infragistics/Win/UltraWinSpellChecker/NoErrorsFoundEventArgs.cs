// Stand-in for the vendor control library (not its code): arguments of the event raised when a check finds no mistakes.
using System;

namespace Infragistics.Win.UltraWinSpellChecker
{
	public class NoErrorsFoundEventArgs : EventArgs
	{
		public NoErrorsFoundEventArgs(object spellCheckTarget)
		{
			this.SpellCheckTarget = spellCheckTarget;
		}

		/// <summary>The control or editor checked.</summary>
		public object SpellCheckTarget { get; private set; }
	}
}
