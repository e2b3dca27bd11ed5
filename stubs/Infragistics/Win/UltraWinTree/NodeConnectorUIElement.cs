// Stand-in for the vendor control library (not its code): the element of a connector line between nodes.
namespace Infragistics.Win.UltraWinTree
{
	public class NodeConnectorUIElement : UIElement
	{
		public NodeConnectorUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
