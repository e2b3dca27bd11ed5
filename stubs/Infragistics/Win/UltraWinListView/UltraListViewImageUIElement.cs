// Stand-in for the vendor control library (not its code): the element showing a list view item's image.
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewImageUIElement : ImageUIElement
	{
		public UltraListViewImageUIElement(UIElement parent, Image image) : base(parent, image)
		{
		}
	}
}
