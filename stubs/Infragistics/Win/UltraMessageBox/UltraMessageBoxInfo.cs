// Stand-in for the vendor control library (not its code): what one message box shows.
using System;

namespace Infragistics.Win.UltraMessageBox
{
	/// <summary>
	/// Settings the dialog reads to build one message box; each appearance exists from construction
	/// and cannot be replaced.
	/// </summary>
	public class UltraMessageBoxInfo
	{
		public string TextFormatted { get; set; }
		public string Caption { get; set; }
		public string Header { get; set; }
		public string Text { get; set; }
		public string Footer { get; set; }
		public System.Windows.Forms.MessageBoxButtons Buttons { get; set; }
		public System.Windows.Forms.MessageBoxIcon Icon { get; set; }
		public MessageBoxStyle Style { get; set; }
		public System.Windows.Forms.MessageBoxDefaultButton DefaultButton { get; set; }
		public Appearance ButtonAppearance { get; } = new Appearance();
		public Appearance Appearance { get; } = new Appearance();
		public Appearance ButtonAreaAppearance { get; } = new Appearance();
		public Appearance ContentAreaAppearance { get; } = new Appearance();
		public Appearance HeaderAppearance { get; } = new Appearance();
		public HAlign ButtonAlignment { get; set; }
		public Appearance FooterAppearance { get; } = new Appearance();
		public string FooterFormatted { get; set; }
		public DefaultableBoolean ShowHelpButton { get; set; }
		public HelpInfo HelpInfo { get; set; }
	}
}
