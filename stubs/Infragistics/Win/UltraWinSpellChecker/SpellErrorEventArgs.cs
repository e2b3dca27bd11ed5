// Stand-in for the vendor control library (not its code): arguments of the event raised for each mistake found (a handler may have it replaced).
using System;

namespace Infragistics.Win.UltraWinSpellChecker
{
	public class SpellErrorEventArgs : EventArgs
	{
		public SpellErrorEventArgs(Error spellingError)
		{
			this.SpellingError = spellingError;
		}

		public Error SpellingError { get; private set; }
		public SpellErrorAction Action { get; set; }
		/// <summary>The word put in place of the mistake when Action is Replace.</summary>
		public string ReplaceWord { get; set; }
	}
}
