// Stand-in for the vendor control library (not its code): the element of a row's auto preview area.
namespace Infragistics.Win.UltraWinGrid
{
	public class RowAutoPreviewUIElement : UIElement
	{
		public RowAutoPreviewUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
