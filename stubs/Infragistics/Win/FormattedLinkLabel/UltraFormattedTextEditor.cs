// Stand-in for the vendor control library (not its code): an editor showing formatted text.
using System;

namespace Infragistics.Win.FormattedLinkLabel
{
	public class UltraFormattedTextEditor : System.Windows.Forms.Label
	{
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.DefaultableBoolean UseOsThemes { get; set; }
		public new Appearance Appearance { get; set; } = new Appearance();
		public object Value
		{
			get { return this.Text; }
			set { this.Text = value == null ? string.Empty : value.ToString(); }
		}
	}
}
