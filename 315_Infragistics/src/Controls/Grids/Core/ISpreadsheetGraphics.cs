/*
 * Drawing primitives the spreadsheet renderer calls for cell fills, borders, grid lines, ellipses,
 * drop-down glyphs and conditional-format icons. Positions and sizes are doubles. Line and outline
 * methods take a dpiFactor alongside the pen. Colors arrive as resource ids, system Colors,
 * workbook color infos, cell fills or image backgrounds, depending on the overload.
 */
using Infragistics.Documents.Excel;
using System.Drawing;

namespace Infragistics.Controls.Grids.Core
{         
    /// <summary>
    /// A convenience interface where we can define methods that go to the CanvasRenderWrapper (silverlight) or Graphics (windows forms.)
    /// </summary>
    internal interface ISpreadsheetGraphics
    {
        /// <summary>
        /// Takes the current PixelConverter, so the returned adjustment can depend on the display's
        /// pixel conversion.
        /// </summary>
        double GetFarPixelAdjustment(PixelConverter dpi);
        void FillRectangle(CellFill fill, double x, double y, double width, double height);
        void FillRectangle(SpreadsheetResourceId id, double x, double y, double width, double height);
        /// <summary>
        /// The DrawLine overloads differ in how pen and color are given: a border style with a
        /// resource id, a system Color or a workbook color; a raw pen width with a Color; or a
        /// SpreadsheetGridLinePen alone.
        /// </summary>
        void DrawLine(CellBorderPen pen, SpreadsheetResourceId id, double dpiFactor, double x1, double y1, double x2, double y2);
        void DrawLine(CellBorderPen pen, Color color, double dpiFactor, double x1, double y1, double x2, double y2);
        void DrawLine(CellBorderPen pen, WorkbookColorInfo color, double dpiFactor, double x1, double y1, double x2, double y2);
        void DrawLine(double penWidth, Color color, double dpiFactor, double x1, double y1, double x2, double y2);
        void DrawLine(SpreadsheetGridLinePen gridLinePen, double dpiFactor, double x1, double y1, double x2, double y2);
        void DrawRectangle(CellBorderPen pen, SpreadsheetResourceId id, double dpiFactor, double x, double y, double width, double height);
        void DrawRectangle(CellBorderPen pen, WorkbookColorInfo color, double dpiFactor, double x, double y, double width, double height);
        void FillRectangle(SpreadsheetResourceId id, double x, double y, double width, double height, double innerClipX, double innerClipY, double innerClipWidth, double innerClipHeight);
        /// <summary>
        /// Takes two workbook colors and an isHorizontal flag, unlike the single-color fill
        /// overloads.
        /// </summary>
        void FillRectangle(WorkbookColorInfo nearColor, WorkbookColorInfo farColor, bool isHorizontal, double x, double y, double width, double height);
        void FillRectangle(WorkbookColorInfo color, double x, double y, double width, double height);
        void DrawEllipse(double penWidth, SpreadsheetResourceId id, double dpiFactor, double x, double y, double width, double height);
        void FillRectangle(SpreadsheetImageBackground image, double x, double y, double width, double height, double rootOffsetX, double rootOffsetY);
        void DrawDropDownGlyph(SpreadsheetDropDownButtonState state, double x, double y, double width, double height);
        /// <summary>
        /// Besides the icon's own bounds, a separate clip rectangle is passed.
        /// </summary>
        void DrawIcon(FormatConditionIcon icon, double x, double y, double width, double height, double clipX, double clipY, double clipWidth, double clipHeight);
    }
}
