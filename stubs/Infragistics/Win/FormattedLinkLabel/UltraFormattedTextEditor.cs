// Stand-in for the vendor control library (not its code): an editor showing formatted text (its markup as typed); unless ReadOnly, a click edits it in a text box laid over it.
using System;

namespace Infragistics.Win.FormattedLinkLabel
{
	public class UltraFormattedTextEditor : System.Windows.Forms.Label
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.DefaultableBoolean UseOsThemes { get; set; }
		public bool ReadOnly { get; set; }
		public Infragistics.Win.UltraWinScrollBar.ScrollBarDisplayStyle ScrollBarDisplayStyle { get; set; }
		public new Appearance Appearance { get; set; } = new Appearance();
		public object Value
		{
			get { return this.Text; }
			set { this.Text = value == null ? string.Empty : value.ToString(); }
		}

		/// <summary>Raised when the value (the text) changes.</summary>
		public event EventHandler ValueChanged;

		protected override void OnTextChanged(EventArgs e)
		{
			base.OnTextChanged(e);
			if (this.ValueChanged != null)
				this.ValueChanged(this, EventArgs.Empty);
		}

		private System.Windows.Forms.TextBox editor;

		/// <summary>Edits the value in a multiline text box over the editor: each change is the value, leaving the box ends the edit.</summary>
		protected override void OnClick(EventArgs e)
		{
			base.OnClick(e);
			if (this.ReadOnly || !this.Enabled || this.editor != null)
				return;
			this.editor = new System.Windows.Forms.TextBox { Multiline = true, AcceptsReturn = true, Dock = System.Windows.Forms.DockStyle.Fill, Text = this.Text };
			this.editor.TextChanged += (sender, args) => this.Text = this.editor.Text;
			this.editor.Leave += (sender, args) =>
			{
				System.Windows.Forms.TextBox box = this.editor;
				this.editor = null;
				this.BeginInvoke((Action)(() => { this.Controls.Remove(box); box.Dispose(); }));
			};
			this.Controls.Add(this.editor);
			this.editor.Focus();
			this.editor.SelectionStart = this.editor.TextLength;
		}
	}
}
