// Stand-in for the vendor control library (not its code): a text editor (a text box).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraTextEditor : TextBox, ISupportInitialize
	{
		public Appearance Appearance { get; set; } = new Appearance();
		public new UIElementBorderStyle BorderStyle { get; set; }
		public TextRenderingMode TextRenderingMode { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }
		public IUIElementCreationFilter CreationFilter { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
