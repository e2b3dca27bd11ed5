// Stand-in for the vendor control library (not its code): an editor that takes its input through the owner's mask.
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class EditorWithMask : EmbeddableEditorBase
	{
		/// <summary>The spin wrap behaviour editors use when theirs is Default.</summary>
		public static Infragistics.Win.UltraWinEditors.SpinWrapBehavior SpinWrapBehaviorDefault { get; set; }

		public EditorWithMask()
		{
		}

		public EditorWithMask(EmbeddableEditorOwnerBase defaultOwner) : base(defaultOwner)
		{
		}

		private TextBoxBase HostTextBox
		{
			get { return this.HostControl as TextBoxBase; }
		}

		/// <summary>Selects all the text of the host control.</summary>
		public void SelectAll()
		{
			if (this.HostTextBox != null)
				this.HostTextBox.SelectAll();
			else if (this.HostControl is UpDownBase)
				((UpDownBase)this.HostControl).Select(0, this.HostControl.Text.Length);
		}

		public void Cut()
		{
			if (this.HostTextBox != null)
				this.HostTextBox.Cut();
		}

		public void Copy()
		{
			if (this.HostTextBox != null)
				this.HostTextBox.Copy();
		}

		public void Paste()
		{
			if (this.HostTextBox != null)
				this.HostTextBox.Paste();
		}

		/// <summary>The text in the mask mode: Raw leaves out the mask's literals and prompts (the stand-in keeps digits, signs and separators of numbers).</summary>
		public string GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode maskMode)
		{
			string text = this.HostControl != null ? this.HostControl.Text : this.CurrentEditText;
			if (maskMode != Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw)
				return text;
			System.Text.StringBuilder raw = new System.Text.StringBuilder();
			foreach (char c in text ?? string.Empty)
			{
				if (c == '/')
					break;
				if (char.IsLetterOrDigit(c) || c == '-' || c == '.')
					raw.Append(c);
			}
			return raw.ToString();
		}
	}
}
