// Stand-in for the vendor control library (not its code): the element of a node's selectable area (text and images).
namespace Infragistics.Win.UltraWinTree
{
	public class NodeSelectableAreaUIElement : UIElement
	{
		public NodeSelectableAreaUIElement(UIElement parent, UltraTreeNode node)
			: base(parent)
		{
			this.Node = node;
		}

		public UltraTreeNode Node { get; private set; }
	}
}
