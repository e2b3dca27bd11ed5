// Stand-in for the vendor control library (not its code): the client area of a dropped down popup menu (the stand-in's drop-down menu).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	public class PopupMenuClientAreaUIElement : UIElement
	{
		private readonly ToolStripDropDown menu;

		internal PopupMenuClientAreaUIElement(ToolStripDropDown menu, PopupMenuTool popupMenuTool) : base(null)
		{
			this.menu = menu;
			this.PrimaryContext = popupMenuTool;
		}

		public override Control Control
		{
			get { return this.menu; }
		}
	}
}
