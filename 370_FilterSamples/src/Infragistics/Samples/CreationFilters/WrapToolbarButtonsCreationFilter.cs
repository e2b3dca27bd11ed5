using System;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Samples.CreationFilters
{
    /// <summary>
    /// Lets the tools of a docked toolbar wrap onto further rows when the toolbar is narrower than
    /// its tools, instead of hiding the tools that do not fit.
    /// </summary>
    public class WrapToolbarButtonsCreationFilter : IUIElementCreationFilter
    {
        public bool BeforeCreateChildElements(UIElement parent)
        {
            return false;
        }

        public void AfterCreateChildElements(UIElement parent)
        {
            if (!(parent is ToolbarUIElement))
                return;

            Rectangle area = parent.RectInsideBorders;
            int x = area.Left;
            int y = area.Top;
            int rowHeight = 0;
            foreach (UIElement child in parent.ChildElements)
            {
                Rectangle rect = child.Rect;
                // A tool that would pass the right edge starts the next row.
                if (x > area.Left && x + rect.Width > area.Right)
                {
                    x = area.Left;
                    y += rowHeight;
                    rowHeight = 0;
                }
                child.Rect = new Rectangle(x, y, rect.Width, rect.Height);
                x += rect.Width;
                rowHeight = Math.Max(rowHeight, rect.Height);
            }
        }
    }
}
