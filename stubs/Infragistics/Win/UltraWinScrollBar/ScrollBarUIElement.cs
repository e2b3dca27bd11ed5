// Stand-in for the vendor control library (not its code): the element of a scroll bar, horizontal or vertical.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinScrollBar
{
	public class ScrollBarUIElement : UIElement
	{
		public ScrollBarUIElement(UIElement parent, Orientation orientation)
			: base(parent)
		{
			this.Orientation = orientation;
		}

		public Orientation Orientation { get; private set; }
	}
}
