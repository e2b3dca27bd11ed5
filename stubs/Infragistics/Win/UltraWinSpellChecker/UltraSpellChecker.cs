// Stand-in for the vendor control library (not its code): checks the spelling of text in controls. WeCantSpell.Hunspell checks the words
// and makes the suggestions, against the machine's Hunspell dictionary (/usr/share/hunspell/en_US.dic and .aff, Debian's hunspell-en-us).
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

		/// <summary>Checks the control's (or editor's) text in the modal spell check dialog; with no mistakes found no dialog is shown, and NoErrorsFound is raised.</summary>
		public void ShowSpellCheckDialog(object spellCheckTarget)
		{
			SpellCheckDialog dialog = this.StartCheck(spellCheckTarget);
			if (dialog != null)
				dialog.ShowDialog(this.ContainingControl);
		}

		/// <summary>Checks the control's text in the spell check dialog, not modal unless ShowDialogsModal; with no mistakes found no dialog is shown (null is returned), and NoErrorsFound is raised.</summary>
		public ISpellCheckDialog ShowSpellCheck(object spellCheckTarget)
		{
			SpellCheckDialog dialog = this.StartCheck(spellCheckTarget);
			if (dialog != null && this.ShowDialogsModal)
				dialog.ShowDialog(this.ContainingControl);
			else if (dialog != null)
				dialog.Show(this.ContainingControl);
			return dialog;
		}

		/// <summary>The dialog on the target's first mistake (after the SpellError handlers had their say), or null after raising NoErrorsFound.</summary>
		private SpellCheckDialog StartCheck(object spellCheckTarget)
		{
			TextBoxBase box = TextOf(spellCheckTarget);
			SpellCheckDialog dialog = new SpellCheckDialog(this, box);
			if (dialog.MoveTo(0))
			{
				dialog.FormClosed += delegate { this.OnSpellCheckDialogClosed(new SpellCheckDialogClosedEventArgs()); };
				return dialog;
			}
			dialog.Dispose();
			this.OnNoErrorsFound(new NoErrorsFoundEventArgs(spellCheckTarget));
			return null;
		}

		/// <summary>The text box holding the target's text: the control itself, or an editor's text box.</summary>
		private static TextBoxBase TextOf(object target)
		{
			if (target is EditorWithText)
				return ((EditorWithText)target).TextBox;
			return (TextBoxBase)target;
		}

		private static WeCantSpell.Hunspell.WordList dictionary;

		/// <summary>The Hunspell dictionary of this machine, read once.</summary>
		private static WeCantSpell.Hunspell.WordList Dictionary
		{
			get
			{
				const string dic = "/usr/share/hunspell/en_US.dic";
				if (dictionary == null && !System.IO.File.Exists(dic))
					throw new System.IO.FileNotFoundException("No spelling dictionary: install Debian's hunspell-en-us.", dic);
				return dictionary ?? (dictionary = WeCantSpell.Hunspell.WordList.CreateFromFiles(dic));
			}
		}

		private static readonly System.Text.RegularExpressions.Regex Word = new System.Text.RegularExpressions.Regex(@"\p{L}+(?:'\p{L}+)*");

		/// <summary>The first misspelt word of the text starting at or after from, with the dictionary's suggestions, or null.</summary>
		internal Error FindError(string text, int from)
		{
			for (System.Text.RegularExpressions.Match m = Word.Match(text, from); m.Success; m = m.NextMatch())
			{
				if (this.userDictionary.Contains(m.Value) || this.ignoredWords.Contains(m.Value) || Dictionary.Check(m.Value))
					continue;
				return new Error(m.Value, m.Index, m.Index + m.Length - 1, System.Linq.Enumerable.ToList(Dictionary.Suggest(m.Value)));
			}
			return null;
		}

		/// <summary>Raises SpellError for a mistake found and returns what its handlers chose.</summary>
		internal SpellErrorEventArgs RaiseSpellError(Error error)
		{
			SpellErrorEventArgs e = new SpellErrorEventArgs(error);
			this.OnSpellError(e);
			return e;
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

		/// <summary>The mistake under the point (in the control's client coordinates) of the control's text, or null.</summary>
		public Error GetErrorAtPoint(object control, System.Drawing.Point point)
		{
			TextBoxBase box = TextOf(control);
			int index = box.GetCharIndexFromPosition(point);
			for (Error error = this.FindError(box.Text, 0); error != null; error = this.FindError(box.Text, error.EndIndex + 1))
				if (error.StartIndex <= index && index <= error.EndIndex)
					return error;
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
				this.UnderlineAll();
			}
		}

		public void RemoveWordFromUserDictionary(string word)
		{
			if (this.userDictionary.Remove(word))
			{
				this.WriteUserDictionary();
				this.UnderlineAll();
			}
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
			{
				this.ignoredWords.Add(word);
				this.UnderlineAll();
			}
		}

		private readonly System.Collections.Generic.Dictionary<Control, SpellCheckerSettings> settings = new System.Collections.Generic.Dictionary<Control, SpellCheckerSettings>();

		/// <summary>Sets the control's settings; in AsYouType mode a checked text box or rich text box gets a red line under each misspelt word as its text changes.</summary>
		public void SetSpellCheckerSettings(Control control, SpellCheckerSettings settings)
		{
			if (!this.settings.ContainsKey(control))
			{
				control.TextChanged += delegate { this.Underline(control); };
				control.SizeChanged += delegate { this.Underline(control); };
				if (control is RichTextBox)
				{
					((RichTextBox)control).VScroll += delegate { this.Underline(control); };
					// A format change moves the words without changing the text: the box redraws them, and the marks follow once it has.
					control.Invalidated += delegate { if (!this.remarking.Contains(control)) { this.remarking.Add(control); control.BeginInvoke((MethodInvoker)delegate { this.remarking.Remove(control); this.Underline(control); }); } };
				}
				// The text is laid out only after the handle is made.
				control.HandleCreated += delegate { control.BeginInvoke((MethodInvoker)delegate { this.Underline(control); }); };
				// A control disposed (a grid's cell editing box once the edit ends) is checked no more.
				control.Disposed += delegate { this.settings.Remove(control); };
			}
			this.settings[control] = settings;
			this.Underline(control);
			// A handle made already may not have laid its text out yet (a form's Load): the marks follow once it has.
			if (control.IsHandleCreated)
				control.BeginInvoke((MethodInvoker)delegate { this.Underline(control); });
		}

		private readonly System.Collections.Generic.List<Control> remarking = new System.Collections.Generic.List<Control>();

		/// <summary>Marks the misspelt words of a checked text box or rich text box (AsYouType mode), leaving its text, formatting and selection as they are.</summary>
		private void Underline(Control control)
		{
			SpellCheckerSettings settings = this.GetSpellCheckerSettings(control);
			if (control is TextBoxBase)
				this.MarkTextBox((TextBoxBase)control, this.Mode == SpellCheckingMode.AsYouType && settings != null && settings.SpellCheckingEnabled);
		}

		/// <summary>A text box draws no text styles, and a rich text box's styles belong to its document: a thin red panel on the box lies under each misspelt word it shows.</summary>
		private void MarkTextBox(TextBoxBase box, bool check)
		{
			System.Collections.Generic.List<System.Drawing.Rectangle> marks = new System.Collections.Generic.List<System.Drawing.Rectangle>();
			// The words of a rich text box have fonts of their own: a copy of its document tells them, so its selection stays.
			RichTextBox fonts = null;
			for (Error error = check && box.IsHandleCreated ? this.FindError(box.Text, 0) : null; error != null; error = this.FindError(box.Text, error.EndIndex + 1))
			{
				System.Drawing.Font font = box.Font;
				if (box is RichTextBox)
				{
					fonts = fonts ?? new RichTextBox { Rtf = ((RichTextBox)box).Rtf };
					fonts.Select(error.StartIndex, error.CheckedWord.Length);
					font = fonts.SelectionFont ?? box.Font;
				}
				System.Drawing.Point start = box.GetPositionFromCharIndex(error.StartIndex);
				int width = TextRenderer.MeasureText(error.CheckedWord, font, System.Drawing.Size.Empty, TextFormatFlags.NoPadding).Width;
				int top = start.Y + font.Height;
				if (start.X >= 0 && start.X < box.ClientSize.Width && top >= 0 && top + 2 <= box.ClientSize.Height)
					marks.Add(new System.Drawing.Rectangle(start.X, top, width, 2));
			}
			if (fonts != null)
				fonts.Dispose();
			// Marks already where they belong stay (so that laying them out again ends).
			System.Collections.Generic.List<Control> old = System.Linq.Enumerable.ToList(System.Linq.Enumerable.Where(System.Linq.Enumerable.Cast<Control>(box.Controls), c => c.Tag == this));
			if (System.Linq.Enumerable.SequenceEqual(System.Linq.Enumerable.Select(old, c => c.Bounds), marks))
				return;
			foreach (Control mark in old)
			{
				box.Controls.Remove(mark);
				mark.Dispose();
			}
			foreach (System.Drawing.Rectangle bounds in marks)
				box.Controls.Add(new Panel { BackColor = System.Drawing.Color.Red, Bounds = bounds, Tag = this });
		}

		/// <summary>Underlines again after the user dictionary or the ignored words changed.</summary>
		private void UnderlineAll()
		{
			foreach (Control control in new System.Collections.Generic.List<Control>(this.settings.Keys))
				this.Underline(control);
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
