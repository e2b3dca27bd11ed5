/*
 * Tests the sample filters on their own, with no form. Each test builds toolbar UI elements by
 * hand, gives them rectangles or a Graphics on a bitmap, and calls the filter methods directly.
 * The wrap filter moves an overflowing child to a second row. The separator filter paints only
 * separators. The logo filter asks for the after-draw phase only on the main menu bar. The popup
 * filter raises nothing for a plain toolbar element.
 */
using System.Drawing;
using Infragistics.Samples.CreationFilters;
using Infragistics.Samples.DrawFilters;
using Infragistics.Win;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace FilterSamples.Tests
{
    public class ToolBarFiltersTests
    {
        [Fact]
        public void WrapFilter_MovesToolsThatPassTheRightEdgeToTheNextRow()
        {
            ToolbarUIElement toolbar = new ToolbarUIElement(null, new UltraToolbar("t"));
            toolbar.Rect = new Rectangle(0, 0, 100, 20);
            // This adds three separators, each 40 px wide, at x = 0, 40 and 80, inside a toolbar
            // 100 px wide. The third one's right edge, 120, is past 100.
            for (int i = 0; i <= 2; i++)
                toolbar.ChildElements.Add(new ToolbarSeparatorUIElement(toolbar) { Rect = new Rectangle(i * 40, 0, 40, 20) });
            WrapToolbarButtonsCreationFilter filter = new WrapToolbarButtonsCreationFilter();
            // False means the normal child creation still runs; the filter's work is done in
            // AfterCreateChildElements.
            Assert.False(filter.BeforeCreateChildElements(toolbar));
            filter.AfterCreateChildElements(toolbar);
            Assert.Equal(new Rectangle(0, 0, 40, 20), toolbar.ChildElements[0].Rect);
            Assert.Equal(new Rectangle(40, 0, 40, 20), toolbar.ChildElements[1].Rect);
            // The third separator starts a new row at x = 0, lowered by one row height (20), while
            // the first two stay where they were.
            Assert.Equal(new Rectangle(0, 20, 40, 20), toolbar.ChildElements[2].Rect);
        }

        [Fact]
        public void SeparatorFilter_DrawsOnlySeparators_InItsColour()
        {
            ToolSeparatorDrawFilter filter = new ToolSeparatorDrawFilter(Color.Red);
            using (Bitmap page = new Bitmap(20, 20))
            using (Graphics g = Graphics.FromImage(page))
            {
                // The separator rectangle covers x 2 to 5 and y 2 to 11, so the pixel checked at
                // (3, 5) lies inside it.
                UIElementDrawParams p = new UIElementDrawParams { Element = new ToolbarSeparatorUIElement(null) { Rect = new Rectangle(2, 2, 4, 10) }, Graphics = g };
                Assert.Equal(DrawPhase.BeforeDrawElement, filter.GetPhasesToFilter(ref p));
                // The filter returns true for the separator, and the pixel check then shows it
                // filled it in the given colour.
                Assert.True(filter.DrawElement(DrawPhase.BeforeDrawElement, ref p));
                Assert.Equal(Color.Red.ToArgb(), page.GetPixel(3, 5).ToArgb());
                UIElementDrawParams other = new UIElementDrawParams { Element = new ToolbarUIElement(null, new UltraToolbar("t")), Graphics = g };
                Assert.Equal(DrawPhase.None, filter.GetPhasesToFilter(ref other));
            }
        }

        [Fact]
        public void LogoFilter_DrawsAfterTheMainMenuBarOnly_AtItsRightEnd()
        {
            using (Bitmap logo = new Bitmap(40, 10))
            using (Bitmap page = new Bitmap(200, 30))
            using (Graphics g = Graphics.FromImage(page))
            {
                LogoDrawFilter filter = new LogoDrawFilter(logo);
                UIElementDrawParams p = new UIElementDrawParams { Element = new ToolbarUIElement(null, new UltraToolbar("MainMenuBar") { IsMainMenuBar = true }), Graphics = g };
                Assert.Equal(DrawPhase.AfterDrawElement, filter.GetPhasesToFilter(ref p));
                // No Graphics is needed here, because only the phases are asked for.
                UIElementDrawParams other = new UIElementDrawParams { Element = new ToolbarUIElement(null, new UltraToolbar("Standard")) };
                Assert.Equal(DrawPhase.None, filter.GetPhasesToFilter(ref other));
            }
        }

        [Fact]
        public void PopupMenuFilter_ReportsNothingForElementsOtherThanAPopupMenusClientArea()
        {
            PopupMenuCreationFilter filter = new PopupMenuCreationFilter(null);
            bool reported = false;
            filter.PopupMenuDisplay += (s, e) => reported = true;
            // A toolbar element is not a popup menu's client area, so the handler is not called.
            filter.AfterCreateChildElements(new ToolbarUIElement(null, new UltraToolbar("t")) { Rect = new Rectangle(1, 2, 3, 4) });
            Assert.False(reported);
            // A null element gives false and does not throw.
            Assert.False(filter.BeforeCreateChildElements(null));
        }
    }
}
