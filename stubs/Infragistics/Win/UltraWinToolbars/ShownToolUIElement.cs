// Stand-in for the vendor control library (not its code): the element of a tool shown by a dock area (its menu strip item's bounds).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	internal sealed class ShownToolUIElement : UIElement
	{
		private readonly ToolStripItem item;

		internal ShownToolUIElement(ToolStripItem item) : base(null)
		{
			this.item = item;
			this.Rect = item.Bounds;
		}

		public override Control Control
		{
			get { return this.item.Owner; }
		}
	}
}
