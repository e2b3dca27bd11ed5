// Stand-in for the vendor control library (not its code): the element of the area before a node (its indent, connectors and expansion indicator).
namespace Infragistics.Win.UltraWinTree
{
	public class PreNodeAreaUIElement : UIElement
	{
		public PreNodeAreaUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
