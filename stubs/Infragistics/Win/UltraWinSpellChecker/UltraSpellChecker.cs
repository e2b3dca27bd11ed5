// Stand-in for the vendor control library (not its code): checks the spelling of text in controls (the stand-in has no dictionary: it finds no mistakes).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSpellChecker
{
	public class UltraSpellChecker : Component, ISupportInitialize
	{
		public UltraSpellChecker()
		{
		}

		public UltraSpellChecker(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public ContainerControl ContainingControl { get; set; }
		public SpellCheckingMode Mode { get; set; }

		/// <summary>Checks the control's (or editor's) text in the spell check dialog; with no mistakes found there is nothing to show, and NoErrorsFound is raised.</summary>
		public void ShowSpellCheckDialog(object spellCheckTarget)
		{
			this.OnNoErrorsFound(new NoErrorsFoundEventArgs(spellCheckTarget));
		}

		/// <summary>Checks the control's text in a dialog that is not modal; with no mistakes found no dialog is shown (null is returned), and NoErrorsFound is raised.</summary>
		public ISpellCheckDialog ShowSpellCheck(object spellCheckTarget)
		{
			this.OnNoErrorsFound(new NoErrorsFoundEventArgs(spellCheckTarget));
			return null;
		}

		/// <summary>Whether the checker's dialogs are shown modally.</summary>
		public bool ShowDialogsModal { get; set; } = true;

		public event EventHandler<NoErrorsFoundEventArgs> NoErrorsFound;
		public event EventHandler<SpellCheckDialogClosedEventArgs> SpellCheckDialogClosed;
		public event EventHandler<SpellErrorEventArgs> SpellError;

		protected virtual void OnNoErrorsFound(NoErrorsFoundEventArgs e)
		{
			if (this.NoErrorsFound != null)
				this.NoErrorsFound(this, e);
		}

		protected virtual void OnSpellCheckDialogClosed(SpellCheckDialogClosedEventArgs e)
		{
			if (this.SpellCheckDialogClosed != null)
				this.SpellCheckDialogClosed(this, e);
		}

		protected virtual void OnSpellError(SpellErrorEventArgs e)
		{
			if (this.SpellError != null)
				this.SpellError(this, e);
		}

		/// <summary>The mistake under the point of the control's text: none, as the stand-in finds no mistakes.</summary>
		public Error GetErrorAtPoint(object control, System.Drawing.Point point)
		{
			return null;
		}

		private readonly System.Collections.Generic.List<string> userDictionary = new System.Collections.Generic.List<string>();
		private readonly System.Collections.Generic.List<string> ignoredWords = new System.Collections.Generic.List<string>();

		/// <summary>The words added to the user dictionary.</summary>
		public System.Collections.Generic.IList<string> UserDictionaryWords
		{
			get { return this.userDictionary.AsReadOnly(); }
		}

		/// <summary>The words ignored everywhere.</summary>
		public System.Collections.Generic.IList<string> IgnoredWords
		{
			get { return this.ignoredWords.AsReadOnly(); }
		}

		public void AddWordToUserDictionary(string word)
		{
			if (!this.userDictionary.Contains(word))
			{
				this.userDictionary.Add(word);
				this.WriteUserDictionary();
			}
		}

		public void RemoveWordFromUserDictionary(string word)
		{
			if (this.userDictionary.Remove(word))
				this.WriteUserDictionary();
		}

		private string userDictionaryFile;

		/// <summary>The user dictionary's file (a word a line, relative to the current folder); setting it reads the words it holds. Empty for none.</summary>
		public string UserDictionary
		{
			get { return this.userDictionaryFile; }
			set
			{
				this.userDictionaryFile = value;
				this.userDictionary.Clear();
				if (!string.IsNullOrEmpty(value) && System.IO.File.Exists(value))
					foreach (string line in System.IO.File.ReadAllLines(value))
						if (line.Trim().Length > 0 && !this.userDictionary.Contains(line.Trim()))
							this.userDictionary.Add(line.Trim());
			}
		}

		/// <summary>Writes the user dictionary's words to its file, when there is one.</summary>
		private void WriteUserDictionary()
		{
			if (!string.IsNullOrEmpty(this.userDictionaryFile))
				System.IO.File.WriteAllLines(this.userDictionaryFile, this.userDictionary);
		}

		public void IgnoreAll(string word)
		{
			if (!this.ignoredWords.Contains(word))
				this.ignoredWords.Add(word);
		}

		private readonly System.Collections.Generic.Dictionary<Control, SpellCheckerSettings> settings = new System.Collections.Generic.Dictionary<Control, SpellCheckerSettings>();

		public void SetSpellCheckerSettings(Control control, SpellCheckerSettings settings)
		{
			this.settings[control] = settings;
		}

		public SpellCheckerSettings GetSpellCheckerSettings(Control control)
		{
			SpellCheckerSettings value;
			return this.settings.TryGetValue(control, out value) ? value : null;
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
