/*
 * Narrows the indent left of each tree node. It removes connector elements, and once a pre-node
 * area is built it pulls the node's selectable area to 5 pixels past that area's left edge.
 */
using Infragistics.Win;
using Infragistics.Win.UltraWinTree;

namespace Infragistics.Samples.CreationFilters
{
	/// <summary>
	/// This class reduces the indent (left of the node).
	/// </summary>
	internal class SmallIndentCreationFilter : Infragistics.Win.IUIElementCreationFilter
	{
		public bool BeforeCreateChildElements( UIElement parent )
		{
			if( parent is NodeConnectorUIElement )
			{
				parent.Parent.ChildElements.Remove( parent );
			}

			return false;
		}

		public void AfterCreateChildElements( UIElement parent )
		{
			if( parent is PreNodeAreaUIElement )
			{
				// This expects the selectable area at sibling index 1; otherwise the cast gives
				// null and nothing changes.
				UIElement tmp = parent.Parent.ChildElements[1] as NodeSelectableAreaUIElement;

				if(null != tmp)
				{
					tmp.Rect = new System.Drawing.Rectangle( parent.Rect.X + 5, parent.Rect.Y, 
						tmp.Rect.Width, tmp.Rect.Height );

					parent.Parent.ChildElements.Remove( parent );
				}
			}
		}
	}
}
