// Stand-in for the vendor control library (not its code): a misspelt word the spell checker found in a control's text.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSpellChecker
{
	public class Error
	{
		public Error(string checkedWord, int startIndex, int endIndex, IList<string> suggestions)
		{
			this.CheckedWord = checkedWord;
			this.StartIndex = startIndex;
			this.EndIndex = endIndex;
			this.Suggestions = new List<string>(suggestions);
		}

		public string CheckedWord { get; private set; }

		/// <summary>The index of the word's first character in the text.</summary>
		public int StartIndex { get; private set; }

		/// <summary>The index of the word's last character in the text.</summary>
		public int EndIndex { get; private set; }

		public List<string> Suggestions { get; private set; }
	}
}
