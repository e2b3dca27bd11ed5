// Stand-in for the vendor control library (not its code): an editor showing a value as text.
namespace Infragistics.Win
{
	public class EditorWithText : EmbeddableEditorBase
	{
		public EditorWithText()
		{
		}

		public EditorWithText(EmbeddableEditorOwnerBase defaultOwner) : base(defaultOwner)
		{
		}

		private System.Windows.Forms.TextBox textBox;

		/// <summary>The text box the editor edits in (made on first use unless the hosting control gives its own).</summary>
		public System.Windows.Forms.TextBox TextBox
		{
			get { return this.textBox ?? (this.textBox = new System.Windows.Forms.TextBox()); }
			internal set
			{
				this.textBox = value;
				// A control that gives the editor its own text box is the editor's host: the value is its text.
				if (value != null)
					this.Host(value, () => value.Text, v => value.Text = v == null ? string.Empty : v.ToString());
			}
		}

		/// <summary>Lends the editor a control's editing box (the grid's while it edits a cell with it, null when the edit ends; a combo's own); the lender stays no host.</summary>
		internal void Lend(System.Windows.Forms.TextBox box)
		{
			this.textBox = box;
		}

		public override int SelectionStart
		{
			get { return this.TextBox.SelectionStart; }
			set { this.TextBox.SelectionStart = value; }
		}

		public override int SelectionLength
		{
			get { return this.TextBox.SelectionLength; }
			set { this.TextBox.SelectionLength = value; }
		}

		public override string SelectedText
		{
			get { return this.TextBox.SelectedText; }
			set { this.TextBox.SelectedText = value; }
		}
	}
}
