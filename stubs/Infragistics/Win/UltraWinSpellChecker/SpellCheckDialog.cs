// Stand-in for the vendor control library (not its code): the spell check dialog. It selects each misspelt word of the
// checked text in turn, lists the dictionary's suggestions, and changes, ignores or adds the word to the user dictionary.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSpellChecker
{
	internal class SpellCheckDialog : Form, ISpellCheckDialog
	{
		private readonly UltraSpellChecker checker;
		private readonly TextBoxBase box;
		private readonly TextBox word = new TextBox();
		private readonly TextBox changeTo = new TextBox();
		private readonly ListBox suggestions = new ListBox();
		private Error error;

		public SpellCheckDialog(UltraSpellChecker checker, TextBoxBase box)
		{
			this.checker = checker;
			this.box = box;
			this.Text = "Spelling";
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = this.MinimizeBox = this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
			this.ClientSize = new Size(380, 220);
			this.word.ReadOnly = true;
			this.Controls.Add(new Label { Text = "Not in dictionary:", Bounds = new Rectangle(10, 10, 110, 20) });
			this.word.Bounds = new Rectangle(120, 8, 130, 20);
			this.Controls.Add(new Label { Text = "Change to:", Bounds = new Rectangle(10, 38, 110, 20) });
			this.changeTo.Bounds = new Rectangle(120, 36, 130, 20);
			this.suggestions.Bounds = new Rectangle(10, 64, 240, 146);
			this.suggestions.SelectedIndexChanged += delegate { if (this.suggestions.SelectedItem != null) this.changeTo.Text = (string)this.suggestions.SelectedItem; };
			this.Controls.AddRange(new Control[] { this.word, this.changeTo, this.suggestions });
			this.AddButton("Change", 8, delegate { this.Replace(this.changeTo.Text); });
			this.AddButton("Ignore", 40, delegate { this.MoveTo(this.error.EndIndex + 1); });
			this.AddButton("Ignore All", 72, delegate { this.checker.IgnoreAll(this.error.CheckedWord); this.MoveTo(this.error.EndIndex + 1); });
			this.AddButton("Add to Dictionary", 104, delegate { this.checker.AddWordToUserDictionary(this.error.CheckedWord); this.MoveTo(this.error.EndIndex + 1); });
			this.AddButton("Close", 186, delegate { this.Close(); });
		}

		private void AddButton(string text, int top, System.EventHandler click)
		{
			Button button = new Button { Text = text, Bounds = new Rectangle(260, top, 110, 26) };
			button.Click += click;
			this.Controls.Add(button);
		}

		private void Replace(string newWord)
		{
			this.box.Select(this.error.StartIndex, this.error.EndIndex - this.error.StartIndex + 1);
			this.box.SelectedText = newWord;
			this.MoveTo(this.error.StartIndex + newWord.Length);
		}

		/// <summary>Goes to the next mistake at or after from, doing what the SpellError handlers chose; false (closing a shown dialog) when there is none.</summary>
		internal bool MoveTo(int from)
		{
			while ((this.error = this.checker.FindError(this.box.Text, from)) != null)
			{
				SpellErrorEventArgs e = this.checker.RaiseSpellError(this.error);
				if (e.Action == SpellErrorAction.Replace)
				{
					this.Replace(e.ReplaceWord);
					return this.error != null;
				}
				if (e.Action == SpellErrorAction.IgnoreAll)
					this.checker.IgnoreAll(this.error.CheckedWord);
				if (e.Action == SpellErrorAction.Default)
					break;
				from = this.error.EndIndex + 1;
			}
			if (this.error == null)
			{
				if (this.Visible)
					this.Close();
				return false;
			}
			this.box.Select(this.error.StartIndex, this.error.EndIndex - this.error.StartIndex + 1);
			this.word.Text = this.error.CheckedWord;
			this.suggestions.Items.Clear();
			foreach (string suggestion in this.error.Suggestions)
				this.suggestions.Items.Add(suggestion);
			this.changeTo.Text = this.error.Suggestions.Count > 0 ? this.error.Suggestions[0] : this.error.CheckedWord;
			return true;
		}
	}
}
