// Stand-in for the vendor control library (not its code): the element of a node's text.
namespace Infragistics.Win.UltraWinTree
{
	public class NodeTextUIElement : TextUIElement
	{
		public NodeTextUIElement(UIElement parent)
			: base(parent, null)
		{
		}
	}
}
