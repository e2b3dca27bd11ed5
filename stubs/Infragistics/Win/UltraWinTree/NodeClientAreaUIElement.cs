// Stand-in for the vendor control library (not its code): the element of a node's text and image area.
namespace Infragistics.Win.UltraWinTree
{
	public class NodeClientAreaUIElement : UIElement
	{
		public NodeClientAreaUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
