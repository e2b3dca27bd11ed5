// Stand-in for the vendor control library (not its code): shows styled message boxes; here a plain message box.
using System.Windows.Forms;

namespace Infragistics.Win.UltraMessageBox
{
	public class UltraMessageBoxManager : System.ComponentModel.Component
	{
		public UltraMessageBoxManager()
		{
		}

		public UltraMessageBoxManager(System.ComponentModel.IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>The control the message boxes belong to.</summary>
		public ContainerControl ContainingControl { get; set; }
		public HAlign ButtonAlignment { get; set; }
		public Appearance Appearance { get; } = new Appearance();
		public DefaultableBoolean UseOsThemes { get; set; }

		/// <summary>Shows the message box the info describes (a plain message box) and gives the button pressed.</summary>
		public DialogResult ShowMessageBox(UltraMessageBoxInfo info)
		{
			string text = info.TextFormatted ?? info.Text;
			return this.ContainingControl != null
				? MessageBox.Show(this.ContainingControl, text, info.Caption, info.Buttons, info.Icon)
				: MessageBox.Show(text, info.Caption, info.Buttons, info.Icon);
		}

		public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon)
		{
			return MessageBox.Show(text, caption, buttons, icon);
		}
		public static DialogResult Show(string text, string caption) { return MessageBox.Show(text, caption); }
		public static DialogResult Show(IWin32Window owner, string text, string caption) { return MessageBox.Show(owner, text, caption); }
		public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons) { return MessageBox.Show(owner, text, caption, buttons); }
		public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(owner, text, caption, buttons, icon); }
	}
}
