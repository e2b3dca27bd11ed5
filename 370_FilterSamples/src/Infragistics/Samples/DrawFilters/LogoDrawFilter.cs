using System;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolbars;

namespace Infragistics.Samples.DrawFilters
{
    /// <summary>
    /// Draws a logo at the right end of the main menu bar, and keeps where it drew it on the screen.
    /// </summary>
    public class LogoDrawFilter : IUIElementDrawFilter
    {
        private readonly Image logo;
        private Rectangle logoRect = Rectangle.Empty;

        public LogoDrawFilter(Image logo)
        {
            this.logo = logo;
        }

        /// <summary>Where the logo was drawn last, in screen coordinates (empty until it is drawn).</summary>
        public Rectangle LogoScreenRectangle
        {
            get { return this.logoRect; }
        }

        public DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams)
        {
            UltraToolbar toolbar = drawParams.Element.GetContext(typeof(UltraToolbar)) as UltraToolbar;
            if (drawParams.Element is ToolbarUIElement && toolbar != null && toolbar.IsMainMenuBar)
                return DrawPhase.AfterDrawElement;
            return DrawPhase.None;
        }

        public bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
        {
            Rectangle bar = drawParams.Element.Rect;
            // The logo keeps its proportions at the bar's height, against the bar's right edge.
            int height = bar.Height - 2;
            int width = (int)Math.Round((double)this.logo.Width * height / Math.Max(1, this.logo.Height));
            Rectangle rect = new Rectangle(bar.Right - width - 2, bar.Top + 1, width, height);
            drawParams.Graphics.DrawImage(this.logo, rect);
            if (drawParams.Element.Control != null)
                this.logoRect = drawParams.Element.Control.RectangleToScreen(rect);
            return false;
        }
    }
}
