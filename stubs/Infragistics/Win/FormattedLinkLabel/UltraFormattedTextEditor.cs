// Stand-in for the vendor control library (not its code): an editor showing formatted text.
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
	}
}
