// Stand-in for the vendor control library (not its code): a framed editor showing formatted text (its markup as typed) between its editor buttons; unless ReadOnly, a click edits it in a text box laid over it.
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

		/// <summary>The editor has a frame, like the other editors.</summary>
		public UltraFormattedTextEditor()
		{
			base.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
		}

		/// <summary>The editor buttons show on the control once it is made; the text keeps to the room between them.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			Infragistics.Win.UltraWinEditors.EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, 0);
		}

		private System.Windows.Forms.TextBox editor;

		/// <summary>Edits the value in a multiline text box over the editor: each change is the value, leaving the box ends the edit.</summary>
		protected override void OnClick(EventArgs e)
		{
			base.OnClick(e);
			if (this.ReadOnly || !this.Enabled || this.editor != null)
				return;
			this.editor = new System.Windows.Forms.TextBox { Multiline = true, AcceptsReturn = true, Text = this.Text };
			// The box fills the room inside the padding (between the editor buttons).
			this.editor.Bounds = new System.Drawing.Rectangle(this.Padding.Left, 0, this.ClientSize.Width - this.Padding.Horizontal, this.ClientSize.Height);
			this.editor.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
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
