/*
 * Hides the tree's vertical scrollbar. It takes the scrollbar element and the scrollbar corner
 * element out of their parent's child list, then stretches the horizontal scrollbar and the node
 * client area to the full inner width of their parent.
 */
using Infragistics.Win;
using Infragistics.Win.UltraWinTree;

namespace Infragistics.Samples.CreationFilters
{
	/// <summary>
	/// This class removes the vertical scrollbar.
	/// </summary>
	internal class NoVerticalScrollbarCreationFilter : Infragistics.Win.IUIElementCreationFilter
	{
		public bool BeforeCreateChildElements( UIElement parent )
		{
			if( parent is VerticalScrollbarUIElement )
			{
				parent.Parent.ChildElements.Remove( parent );
				return false;
			}
			else if( parent is ScrollbarIntersectionUIElement )
			{
				parent.Parent.ChildElements.Remove( parent );
				return false;
			}
			else if( parent is HorizontalScrollbarUIElement )
			{
				// Only the width changes, to the parent's inner width cast to whole pixels; X, Y
				// and height stay as they were.
				parent.Rect = new System.Drawing.Rectangle( parent.Rect.X, 
					parent.Rect.Y, 
					(int)parent.Parent.RectInsideBorders.Width, 
					parent.Rect.Height );
				return false;
			}
			else if( parent is NodeClientAreaUIElement )
			{
				parent.Rect = new System.Drawing.Rectangle( parent.Rect.X, 
					parent.Rect.Y, 
					(int)parent.Parent.RectInsideBorders.Width, 
					parent.Rect.Height );
			}

			return false;
		}

		public void AfterCreateChildElements( UIElement parent )
		{
		}
	}
}
