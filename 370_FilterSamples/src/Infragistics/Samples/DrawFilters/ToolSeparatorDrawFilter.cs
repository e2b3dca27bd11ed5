using System.Collections.Generic;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Samples.DrawFilters
{
    /// <summary>
    /// Draws the separators between tool groups on the toolbars in one colour, and keeps the screen
    /// rectangle of each separator it drew so that the sample can point at them.
    /// </summary>
    public class ToolSeparatorDrawFilter : IUIElementDrawFilter
    {
        private readonly Color separatorColor;
        private readonly List<Rectangle> rectangles = new List<Rectangle>();

        public ToolSeparatorDrawFilter(Color separatorColor)
        {
            this.separatorColor = separatorColor;
        }

        /// <summary>The screen rectangles of the separators drawn so far.</summary>
        public List<Rectangle> ToolSeparatorRectangles
        {
            get { return this.rectangles; }
        }

        public DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams)
        {
            if (drawParams.Element is ToolbarSeparatorUIElement)
                return DrawPhase.BeforeDrawElement;
            return DrawPhase.None;
        }

        public bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
        {
            Rectangle rect = drawParams.Element.Rect;
            using (SolidBrush brush = new SolidBrush(this.separatorColor))
                drawParams.Graphics.FillRectangle(brush, rect);
            if (drawParams.Element.Control != null)
            {
                Rectangle screenRect = drawParams.Element.Control.RectangleToScreen(rect);
                if (!this.rectangles.Contains(screenRect))
                    this.rectangles.Add(screenRect);
            }
            return true;
        }
    }
}
