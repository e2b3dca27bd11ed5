// Stand-in for the vendor control library (not its code): shows message boxes with header, formatted text, footer, help and default button.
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

		/// <summary>Shows the message box the info describes (see UltraMessageBoxDialog) and gives the button pressed.</summary>
		public DialogResult ShowMessageBox(UltraMessageBoxInfo info)
		{
			using (UltraMessageBoxDialog dialog = new UltraMessageBoxDialog(info, this.Appearance, this.ButtonAlignment))
				return this.ContainingControl != null ? dialog.ShowDialog(this.ContainingControl) : dialog.ShowDialog();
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
