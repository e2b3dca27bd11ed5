/*
 * Draws the grid's indicator glyphs (sort arrows, row markers, filter, pin, sigma, drop-down and
 * error images) with GDI+, sized from either a DPI-scaled base size or a caller's rectangle. Two
 * methods build and return a new bitmap from base sizes scaled by DpiUtilities for a control; the
 * rest paint directly into a Graphics or the Graphics of a UIElementDrawParams.
 * GetImageRectForElement produces a centred square inside an element's drawing rect that can serve
 * as the imageRect for the drawParams-based methods. The only shared state is the readonly base
 * sizes. Most methods treat Right-1 and Bottom-1 as the last pixels and force a width or height
 * odd so a centre pixel exists.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Text;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Win
{
	/// <summary>
	/// Draws the indicator images used by the grid, scaled to the current dpi.
	/// </summary>
	internal static class ScaledImageDrawingHelper
	{
		/// <summary>
		/// Unscaled pixel size of one chevron of the expansion indicator; its height of 4 is also
		/// the base that GetExplorerBarExpansionIndicatorArrowPoints divides by to scale the
		/// chevron thickness.
		/// </summary>
		private static readonly Size DEFAULT_UNSCALED_EXPLORERBAR_EXPANSION_INDICATOR_ARROWSIZE = new System.Drawing.Size(5, 4);
		/// <summary>
		/// Unscaled pixel size of the whole expansion indicator bitmap, which holds two chevrons
		/// stacked and centred.
		/// </summary>
		private static readonly Size DEFAULT_UNSCALED_EXPLORERBAR_EXPANSION_INDICATOR_IMAGESIZE = new Size(7, 10);

		// SIGMA
		private const char sigma = (char)('\x03A3');	

		#region DrawExplorerBarExpandionIndicator

		/// <summary>
		/// Builds a new bitmap with two stacked downward chevrons. Both sizes are DPI-scaled for
		/// the control, the arrow width is made odd so the tip sits on one pixel column, and the
		/// pair, two arrow heights tall, is centred. At the unscaled sizes the offset is ((7-5)/2,
		/// (10-8)/2) = (1, 1). The returned bitmap belongs to the caller.
		/// </summary>
		public static Image DrawExplorerBarExpandionIndicator(Control control)
		{
			Size arrowSize = DpiUtilities.ConvertToScaledDpi(control, DEFAULT_UNSCALED_EXPLORERBAR_EXPANSION_INDICATOR_ARROWSIZE);
			Size imageSize = DpiUtilities.ConvertToScaledDpi(control, DEFAULT_UNSCALED_EXPLORERBAR_EXPANSION_INDICATOR_IMAGESIZE);

			// The background is filled with this gray rather than left transparent; nothing here
			// marks the colour as transparent.
			Color transparentColor = Color.FromArgb(192, 192, 192);

			Color drawColor = Color.Black;

			// force the width to an odd number
			while (arrowSize.Width % 2 == 0)
				arrowSize.Width--;

			Point[] points = GetExplorerBarExpansionIndicatorArrowPoints(arrowSize);
			// Both arrays come from the same call, so the second chevron has the same shape before
			// it is moved down by one arrow height.
			Point[] points2 = GetExplorerBarExpansionIndicatorArrowPoints(arrowSize);

			// get the second arrow by shifting
			Point offset = new Point(0, arrowSize.Height);
			ScaledDrawingUtils.OffsetPoints(points2, ref offset);

			int arrowWidth = arrowSize.Width;
			// Two chevrons, each arrowSize.Height tall, are stacked with no gap.
			int arrowHeight = arrowSize.Height * 2;

			Point arrowOffset = new Point(
				(imageSize.Width - arrowWidth) / 2,
				(imageSize.Height - arrowHeight) / 2);

			ScaledDrawingUtils.OffsetPoints(points, ref arrowOffset);
			ScaledDrawingUtils.OffsetPoints(points2, ref arrowOffset);

			Bitmap result = new System.Drawing.Bitmap(imageSize.Width, imageSize.Height);
			using (Graphics g = Graphics.FromImage(result))
			{
				using (Pen pen = new Pen(drawColor))
				{
					using (Brush brush = new SolidBrush(drawColor))
					{
						// Outline and fill in the same colour, so edge pixels are covered as well
						// as the interior.
						g.Clear(transparentColor);
						g.DrawPolygon(pen, points);
						g.FillPolygon(brush, points);
						g.DrawPolygon(pen, points2);
						g.FillPolygon(brush, points2);
					}
				}
			}
			return result;
		}

		#endregion // DrawExplorerBarExpandionIndicator

		#region DrawSortIndicator

		/// <summary>
		/// Draws a triangle outline, apex up when ascending and down otherwise. For an even width
		/// the rect is narrowed by one from the left so the apex lands on an exact centre column:
		/// width 8 at x 0 gives left 1, right 7, middle 1 + 7/2 = 4.
		/// </summary>
		public static void DrawSortIndicator(ref UIElementDrawParams drawParams, bool ascending, Rectangle imageRect, Color color)
		{
			int imageLeft = imageRect.Left;
			int imageRight = imageRect.Right - 1;
			int imageTop = imageRect.Top;
			int imageBottom = imageRect.Bottom - 1;

			int imageWidth = imageRect.Width;

			// make points look symmetric
			if (imageWidth % 2 == 0)
			{
				imageWidth--;
				imageLeft++;
			}

			int imageMiddle = imageLeft + imageWidth / 2;

			Point[] points;
			if (ascending)
				points = new Point[] { new Point(imageMiddle, imageTop), new Point(imageRight, imageBottom), new Point(imageLeft, imageBottom) };
			else
				points = new Point[] { new Point(imageLeft, imageTop), new Point(imageRight, imageTop), new Point(imageMiddle, imageBottom) };

			// Only the outline is drawn; the pen is obtained through drawParams.GetPen and is not
			// disposed here.
			drawParams.Graphics.DrawPolygon(drawParams.GetPen(DrawCache.PenType.Default, color), points);
		}

		#endregion // DrawSortIndicator

		#region GetExplorerBarExpansionIndicatorArrowPoints

		/// <summary>
		/// Returns six vertices of one chevron inside an arrowSize box: the V p1-p2-p3 and the same
		/// V moved down by the thickness (p4-p5-p6), ordered to walk the lower V and return along
		/// the upper one. For 5x4, thickness = round(4 * 1/4) = 1 and the points are
		/// (0,0),(0,1),(2,3),(4,1),(4,0),(2,2).
		/// </summary>
		private static Point[] GetExplorerBarExpansionIndicatorArrowPoints(Size arrowSize)
		{
			int topX = 0;
			int topY = 0;
			int bottomWidth = arrowSize.Width;
			int bottomY = arrowSize.Height;
			int bottomRight = bottomWidth - 1;
			int bottomBottom = bottomY - 1;
			int middleX = arrowSize.Width / 2;

			// scale the middle row according to the arrow height
			float scaleY = 1.0f / DEFAULT_UNSCALED_EXPLORERBAR_EXPANSION_INDICATOR_ARROWSIZE.Height;
			int middleArrowRow = (int) Math.Round(arrowSize.Height * scaleY);
			// At least one pixel thick, even when the scaled height rounds to zero.
			middleArrowRow = Math.Max(middleArrowRow, 1);

			Point p1 = new Point(topX, topY);
			// The tip is placed so that, once shifted down by the thickness as p5, it lands on the
			// last row, bottomBottom.
			Point p2 = new Point(middleX, bottomBottom - middleArrowRow);
			Point p3 = new Point(bottomRight, topY);
			Point p4 = p1;
			Point p5 = p2;
			Point p6 = p3;

			Point offset = new Point(0, middleArrowRow);
			p4.Offset(offset);
			p5.Offset(offset);
			p6.Offset(offset);

			return new Point[] { p1, p4, p5, p6, p3, p2 };
		}

		#endregion //GetExplorerBarExpansionIndicatorArrowPoints


		#region DrawAddnewRowIndicator

		/// <summary>
		/// Draws a red four-line cross through one centre pixel in a box 75% of imageSize, with
		/// both sides forced odd. For 16x16: crossWidth = round(12) = 12, made 11; centre offset 5;
		/// leftover 5 gives crossX = 2 + 1 = 3, so the horizontal line runs x 3..13 at y 8.
		/// </summary>
		public static void DrawAddnewRowIndicator(Graphics g, Size imageSize)
		{
			float crossPercentSize = 0.75f;
			int imageWidth = imageSize.Width;
			int imageHeight = imageSize.Height;
            int crossWidth = (int)System.Math.Round(imageWidth * crossPercentSize);
            int crossHeight = (int)System.Math.Round(imageHeight * crossPercentSize);

			if (crossWidth % 2 == 0)
				crossWidth--;

			if (crossHeight % 2 == 0)
				crossHeight--;

			int crossXCenterOffset = (int)(crossWidth / 2f);
			int crossYCenterOffset = (int)(crossHeight / 2f);

			int remainingWidth = imageWidth - crossWidth;
			int remainingHeight = imageHeight - crossHeight;

			// An odd leftover puts the extra pixel before the cross, moving it right or down by
			// one.
			int crossX = remainingWidth / 2 + remainingWidth % 2;
			int crossY = remainingHeight / 2 + remainingHeight % 2;

			// X is built from the X offset and Y from the Y offset, so the result lands on the
			// centre of the cross.
			Point crossCenter = new Point(
				crossX + crossXCenterOffset,
				crossY + crossYCenterOffset);

			int cross_W = crossX + crossWidth - 1;
			int cross_H = crossY + crossHeight - 1;

			// Pens.Red is a shared stock pen, so it is used without a using block.
			Pen drawPen = Pens.Red;


			// draw the horizontal line
			Point p1 = new Point(crossX, crossCenter.Y);
			Point p2 = new Point(cross_W, crossCenter.Y);

			g.DrawLine(drawPen, p1, p2);


			// draw the vertical line
			p1 = new Point(crossCenter.X, crossY);
			p2 = new Point(crossCenter.X, cross_H);
			g.DrawLine(drawPen, p1, p2);

			// draw the diagonal 1 line
			RectangleF crossRect = new RectangleF(crossX, crossY, crossWidth - 1, crossHeight - 1);

			// The diagonals take points on the ellipse inscribed in the cross box at angles 180
			// degrees apart (225/45, then 135/315), so each pair spans the box; the float points
			// are rounded to whole pixels before drawing.
			double radian1 = ScaledDrawingUtils.RadiansFromDegrees(225);
			double radian2 = ScaledDrawingUtils.RadiansFromDegrees(45);

			PointF lineP1f = ScaledDrawingUtils.GetPointOnEllipse(crossRect, radian1);
			PointF lineP2f = ScaledDrawingUtils.GetPointOnEllipse(crossRect, radian2);

			p1 = Point.Round(lineP1f);
			p2 = Point.Round(lineP2f);

			g.DrawLine(drawPen, p1, p2);

			// draw the diagonal 2 line
			radian1 = ScaledDrawingUtils.RadiansFromDegrees(135);
			radian2 = ScaledDrawingUtils.RadiansFromDegrees(315);

			lineP1f = ScaledDrawingUtils.GetPointOnEllipse(crossRect, radian1);
			PointF lineP3f = ScaledDrawingUtils.GetPointOnEllipse(crossRect, radian2);

			p1 = Point.Round(lineP1f);
			p2 = Point.Round(lineP3f);

			g.DrawLine(drawPen, p1, p2);
		}

		#endregion // DrawAddnewRowIndicator

		#region DrawActiveRowIndicator

		/// <summary>
		/// Draws a filled red right-pointing triangle. Normally it is about 5/12 of the width and
		/// 3/4 of the height, centred; with isAddOn it is 1/4 by 5/12 and pinned to the top-left
		/// corner. For 12x12: 5x9, leftovers 7 and 3 give origin (4, 2), tip (8, 6), bottom (4,
		/// 10).
		/// </summary>
		public static void DrawActiveRowIndicator(Graphics g, Size imageSize, bool isAddOn = false)
		{
			int imageWidth = imageSize.Width;
			int imageHeight = imageSize.Height;
            int arrowWidth = (int)System.Math.Round(
                imageWidth * (isAddOn ? 0.25f : 0.41666666f));
            
            int arrowHeight = (int)System.Math.Round(
                imageHeight * (isAddOn ? 0.416666666f : 0.75f));

			// make the height be odd so it can be centered
			if (arrowHeight % 2 == 0)
				arrowHeight--;

			int remainingWidth = imageWidth - arrowWidth;
			int remainingHeight = imageHeight - arrowHeight;

			// halve it
			int arrowX, arrowY;
			if (isAddOn)
			{
				arrowX = 0;
				arrowY = 0;
			}
			else
			{
				arrowX = remainingWidth / 2 + remainingWidth % 2;
				arrowY = remainingHeight / 2 + remainingHeight % 2;
			}

			int arrow_R = arrowX + arrowWidth - 1;
			// Only the height is forced odd, because only the tip's row needs an exact centre.
			int arrowCenterY = arrowY + arrowHeight / 2;
			int arrow_B = arrowY + arrowHeight - 1;

			Point[] arrowPoints = {
				new Point(arrowX, arrowY),
				new Point(arrow_R, arrowCenterY),
				new Point(arrowX, arrow_B),
			};

			Brush brush = Brushes.Red;
			Pen pen = Pens.Red;

			g.DrawPolygon(pen, arrowPoints);
			g.FillPolygon(brush, arrowPoints);
		}

		#endregion // DrawActiveRowIndicator

		#region DrawDataChangedIndicator

		/// <summary>
		/// Draws a red pencil outline slanting down-left, with thickness 1/12 of the size and at
		/// least 1. For 24x24 the corners are p1 (21,2), p2 (23,4), p4 (12,17), p3 (14,19): p2 and
		/// p3 are p1 and p4 moved by the same (2, 2), so the long sides are parallel.
		/// </summary>
		internal static void DrawDataChangedIndicator(Graphics g, Size imageSize)
		{
			int imageWidth = imageSize.Width;
			int imageHeight = imageSize.Height;
			int imageRight = imageWidth - 1;
			int imageBottom = imageHeight - 1;

            float thickPercent = (1f / 12);
            int thickWidth = (int)System.Math.Round(imageWidth * thickPercent);
            int thickHeight = (int)System.Math.Round(imageHeight * thickPercent);

			// make sure we have at least a thickness of 1.
			thickWidth = Math.Max(thickWidth, 1);
			thickHeight = Math.Max(thickHeight, 1);

			// start the first point at a little less than the right
			// we'll continue from there in a 135degree angle until we handl the thickness
            int p1_x = (int)System.Math.Round(0.875f * imageWidth);

			// make sure it is at least 3 pixels from the right
			p1_x = Math.Min(imageWidth - 3, p1_x);
			// p1 sits one thickness below the top, and p2 one more thickness down on the right
			// edge; edge p1-p2 is the pencil's top end.
			Point p1 = new Point(p1_x, thickHeight);

			float p4_x_percent = .5f;
			float p4_y_percent = .25f;

            int p4_x = (int)System.Math.Round(p4_x_percent * imageWidth);
            // The vertical distance is taken from the image height.
            int p4_y = imageBottom - (int)System.Math.Round(p4_y_percent * imageHeight);

			Point p4 = new Point(p4_x, p4_y);

			int p2_x = imageRight;
			int p2_y = p1.Y + thickHeight;

			Point p2 = new Point(p2_x, p2_y);

			// the offset to shift this point is based on the p1 point
			int x_offset = p2.X - p1.X;

			int p3_x = p4.X + x_offset;

			int p3_y = p4.Y + thickHeight;

			Point p3 = new Point(p3_x, p3_y);

			// get a center for p7 so we can find the proper X on the bottom line
			PointF p1_p2_centerf = new PointF(
				(p1.X + p2.X) / 2,
				(p1.Y + p2.Y) / 2);

			// Midpoints of the two end edges; for 24x24 they are (22,3) and (13,18). The sums are
			// halved by integer division before becoming floats.
			PointF p3_p4_centerf = new PointF(
				(p3.X + p4.X) / 2,
				(p3.Y + p4.Y) / 2);

            // The X where the line through the two midpoints reaches the bottom row, as computed
            // by CalculateLineXFromY, becomes the pencil tip p7.
            int p7_x = (int)System.Math.Round(
                ScaledDrawingUtils.CalculateLineXFromY(p1_p2_centerf, p3_p4_centerf, imageBottom));

			Point p7 = new Point(p7_x, imageBottom);
			// The order p4, p1, p2, p3, p7 traces the body and closes through the tip.
			Point[] points = new Point[] {
				p4,
				p1,
				p2,
				p3,
				p7,
			};

            float segmentDivisor = 0.1f;
			// end1 and end2 lie a tenth of the way along each long side from the top end, as given
			// by CalculatePointOnLine and rounded up by Point.Ceiling; the line between them marks
			// a band near the top.
			Point end1 = Point.Ceiling(ScaledDrawingUtils.CalculatePointOnLine(p1, p4, segmentDivisor));
			Point end2 = Point.Ceiling(ScaledDrawingUtils.CalculatePointOnLine(p2, p3, segmentDivisor));

			Pen pen = Pens.Red;
			g.DrawPolygon(pen, points);
			g.DrawLine(pen, end1, end2);

			// draw the squares now
			// draw them next to p7
			int dot_unit = thickWidth;
			int unitWidth_Padded = dot_unit + 2;

			// i takes 1 and 2, so two rectangles are drawn left of the tip, dot_unit wide and
			// dot_unit + 2 apart: for thickness 2 their X is p7.X - 4 and p7.X - 8.
			for (int i = 1; i < 3; ++i)
			{
				// calc the x based on the iteration
				int dot_x = p7.X - i * unitWidth_Padded;

				Rectangle bounds = new Rectangle(dot_x, imageBottom, dot_unit, imageBottom);
				g.DrawRectangle(pen, bounds);
			}
		}

		#endregion // DrawDataChangedIndicator
    
        #region DrawDataErrorImage

		/// <summary>
		/// Returns a new bitmap with a filled red circle and a white exclamation mark. Sizes come
		/// from a 12x12 base scaled for the control; the mark is 2/12 wide and 8/12 tall, centred.
		/// For a 24x24 image the mark is 4x16: a bar 8 tall at its top, a dot 4 tall at its bottom,
		/// and a gap of 4.
		/// </summary>
		public static Image DrawDataErrorImage(Control control)
		{
			// the values below assume a base 12x12 rect that is
			// then scaled to the proper DPI

			Size baseScale = new Size(12, 12);
			Size imageSize = DpiUtilities.ConvertToScaledDpi(control, baseScale);

			// create the base rect
			Rectangle fullRect = new Rectangle(Point.Empty, imageSize);
			Rectangle ellipseBounds = fullRect;
			// Shrinking by one keeps the DrawEllipse outline, which covers Width+1 by Height+1
			// pixels, inside the bitmap.
			ellipseBounds.Width--;
			ellipseBounds.Height--;

			float heightScale = 8f / baseScale.Height;
			float widthScale = 2f / baseScale.Width;

            int height = (int)System.Math.Round(imageSize.Height * heightScale);
            int width = (int)System.Math.Round(imageSize.Width * widthScale);

			// size the base rect
			Rectangle baseRect = new Rectangle(0, 0, width, height);

			DrawUtility.AdjustHAlign(HAlign.Center, ref baseRect, fullRect);
			DrawUtility.AdjustVAlign(VAlign.Middle, ref baseRect, fullRect);

			// size the rect1
			Rectangle rect1Rect = baseRect;
			// The bar is the top half of the mark.
			rect1Rect.Height /= 2;

			// get rect2
			Rectangle rect2Rect = rect1Rect;
			rect2Rect.Height /= 2;
			// The dot is half the bar's height, moved to the bottom of the mark.
			DrawUtility.AdjustVAlign(VAlign.Bottom, ref rect2Rect, baseRect);

			// A new 32-bit ARGB bitmap starts fully transparent, so only the circle and mark show.
			Bitmap result = new Bitmap(imageSize.Width, imageSize.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb);
			using (Graphics g = Graphics.FromImage(result))
			{
				// draw the circle
				g.FillEllipse(Brushes.Red, ellipseBounds);
				g.DrawEllipse(Pens.Red, ellipseBounds);

				// draw !
				// rect1
				g.FillRectangle(Brushes.White, rect1Rect);

				// rect2
				g.FillRectangle(Brushes.White, rect2Rect);
			}

			return result;
		}

		#endregion // DrawDataErrorImage

		#region DrawFilterIcon

		/// <summary>
		/// Draws a funnel: a trapezoid narrowing to a stem about a quarter of the width that runs
		/// to the bottom. The outline uses color; filled adds a fixed blue fill on top. For 10x10
		/// at the origin: bottomWidth = Math.Round(2.5) = 2 (ties go to even), offset 4, points
		/// (0,0),(9,0),(5,4),(5,9),(4,9),(4,4).
		/// </summary>
		public static void DrawFilterIcon(ref UIElementDrawParams drawParams, bool filled, Rectangle imageRect, Color color)
		{
			// half the height
			const float heightScale = .5f;

			// 1/4th the width
			const float bottomWidthScale = .25f;
			int imageLeft = imageRect.Left;
			int imageRight = imageRect.Right - 1;
			int imageTop = imageRect.Top;
			int imageBottom = imageRect.Bottom - 1;

			int imageWidth = imageRect.Width;
			int imageHeight = imageRect.Height;
            // With an odd height the ceiling gives the extra row to the trapezoid, whose lower
            // edge is at imageBottom - topHeight; height 9 puts the neck at y 4.
            int bottomHeight = (int)System.Math.Ceiling(imageHeight * heightScale);
			int topHeight = imageHeight - bottomHeight;

            int bottomWidth = (int)System.Math.Round((double)imageWidth * bottomWidthScale, 0);
			int bottomLeftOffset = (imageWidth - bottomWidth) / 2;

			Point topLeft = new Point(imageLeft, imageTop);
			Point topRight = new Point(imageRight, imageTop);
			Point bottomRight = new Point(imageRight - bottomLeftOffset, imageBottom - topHeight);
			Point bottomEnd1 = new Point(imageRight - bottomLeftOffset, imageBottom);
			Point bottomEnd2 = new Point(imageLeft + bottomLeftOffset, imageBottom);
			Point bottomLeft = new Point(imageLeft + bottomLeftOffset, imageBottom - topHeight);

			Point[] points = new Point[] { topLeft, topRight, bottomRight, bottomEnd1, bottomEnd2, bottomLeft };

			Graphics g = drawParams.Graphics;
			g.DrawPolygon(drawParams.GetPen(DrawCache.PenType.Default, color), points);

			if (filled)
			{
                using (Brush fill = new SolidBrush(Color.FromArgb(0, 0, 240)))
					g.FillPolygon(fill, points);
			}

		}

		#endregion //DrawFilterIcon

		#region DrawFixedHeaderIndicator

		/// <summary>
		/// Draws a pin: an outlined head at the top, a crossbar under it, a needle to the bottom
		/// and a filled strip at the head's right side; when not fixed each part is rotated 90
		/// degrees right inside imageRect. For 18x18 at the origin: thickness 2, width 9, left 4,
		/// head (6,0,5,9), needle x 8 from y 9 to 17, crossbar y 9 from x 4 to 13, strip (9,0,2,9).
		/// </summary>
		public static void DrawFixedHeaderIndicator(ref UIElementDrawParams drawParams, bool isFixed, Rectangle imageRect, Color color)
		{
			const float heightPercent = .5f;
			const float windowHeightPercent = .5f;

			int imageLeft = imageRect.Left;
			int imageRight = imageRect.Right - 1;
			int imageTop = imageRect.Top;
			int imageBottom = imageRect.Bottom - 1;
			int imageWidth = imageRect.Width;
			int imageHeight = imageRect.Height;

			// Evaluates as imageWidth / 9, rounded, with a floor of 1.
			int thickness = (int)Math.Round(imageWidth * 1/9f, 0);
			thickness = Math.Max(1, thickness);

			int drawnWidth = imageWidth - 2;
            int width = (int)System.Math.Ceiling(imageWidth * heightPercent);
			if (width > drawnWidth)
				width = drawnWidth;

			if (width % 2 == 0)
				width--;

			// The head width is capped at two pixels less than the image width and made odd, so
			// centerX is an exact middle column.
			int left = imageLeft + (imageWidth - width) / 2;
			int windowWidth = width - thickness * 2;
			int windowLeft = left + thickness;

            int windowHeight = (int)System.Math.Ceiling(imageHeight * windowHeightPercent);
			int centerX = left + width / 2;
			// pinTop is used as the strip's width, not as a Y position.
			int pinTop = thickness;

			Rectangle windowRect = new Rectangle(windowLeft, imageTop, windowWidth, windowHeight);
			Point pinTop1 = new Point(centerX, windowRect.Bottom);
			Point pinTop2 = new Point(centerX, imageBottom);
			Point pinBottom1 = new Point(left, windowRect.Bottom);
			Point pinBottom2 = new Point(left + width, windowRect.Bottom);
			Rectangle pinRect = new Rectangle(windowRect.Right - pinTop, windowRect.Top, pinTop, windowRect.Height);

			if (!isFixed)
			{
				// if we are not fixed, the inidcator needs to be rotated "in" towards the header
				ScaledDrawingUtils.RotateRect90DegreesRight(imageRect, ref windowRect);
				ScaledDrawingUtils.RotatePoint90DegreesRight(imageRect, ref pinTop1);
				ScaledDrawingUtils.RotatePoint90DegreesRight(imageRect, ref pinTop2);
				ScaledDrawingUtils.RotatePoint90DegreesRight(imageRect, ref pinBottom1);
				ScaledDrawingUtils.RotatePoint90DegreesRight(imageRect, ref pinBottom2);
				ScaledDrawingUtils.RotateRect90DegreesRight(imageRect, ref pinRect);
			}

			Pen pen = drawParams.GetPen(DrawCache.PenType.Default, color);
			Graphics g = drawParams.Graphics;
			// DrawRectangle covers one pixel more than Width and Height, so the outline reaches
			// windowRect.Right.
			g.DrawRectangle(pen, windowRect.X, windowRect.Y, windowRect.Width, windowRect.Height);
			g.DrawLine(pen, pinTop1, pinTop2);
			g.DrawLine(pen, pinBottom1, pinBottom2);
			using (Brush brush = new SolidBrush(color))
			{
				g.FillRectangle(brush, pinRect.X, pinRect.Y, pinRect.Width, pinRect.Height);
			}
		}

		#endregion // DrawFixedHeaderIndicator

		#region DrawRowSummaryIcon

        /// <summary>
        /// Draws the Greek capital sigma centred in imageRect in Arial, with the size chosen by the
        /// helper to fit the smaller of the width and the height less one.
        /// </summary>
        public static void DrawRowSummaryIcon(ref UIElementDrawParams drawParams, Rectangle imageRect, Color color)
        {
            const char sigmaChar = (char)('\x03A3');

            int width = imageRect.Width;
            int height = imageRect.Height - 1;


            float fontSize = ScaledDrawingUtils.GetFontSizeInPointsToFitHeightInPixels(Math.Min(width, height));
            Graphics g = drawParams.Graphics;

            using (Font font = new Font("Arial", fontSize))
            {
                string s = sigmaChar.ToString();
                const GdiDrawStringFlags flags = GdiDrawStringFlags.Default | GdiDrawStringFlags.NoPrefix;
                using (StringFormat format = (StringFormat)StringFormat.GenericTypographic.Clone())
                {
                    format.Alignment = StringAlignment.Center;
                    format.LineAlignment = StringAlignment.Center;
                    DrawUtility.DrawString(g, s, font, color, imageRect, format, flags);
                }
            }
        }

  		#endregion // DrawRowSummaryIcon

		#region DrawSwapDropdown

		/// <summary>
		/// Fills a downward triangle: full width at middleY, apex halfHeight rows lower at the
		/// centre column. For a 9x10 rect at the origin, middleY = 0 + 5/2 = 2 and the points are
		/// (0,2),(8,2),(4,7). An even width is narrowed from the left, keeping imageRight, so the
		/// apex is centred.
		/// </summary>
		public static void DrawSwapDropdown(ref UIElementDrawParams drawParams, Rectangle imageRect, Color color)
		{
			int imageLeft = imageRect.Left;
			int imageRight = imageRect.Right - 1;
			int imageTop = imageRect.Top;
			int imageWidth = imageRect.Width;
			int imageHeight = imageRect.Height;

			// make sure that it is odd so it is straight in the middle
			if (imageWidth % 2 == 0)
			{
				imageWidth--;
				imageLeft++;
			}
            
            int halfHeight = imageHeight / 2;
			int bottomHeight = imageHeight - halfHeight;
			int middleY = imageTop + (bottomHeight / 2);
			Point[] points = new Point[]
			{
				new Point(imageLeft, middleY),
				new Point(imageRight, middleY),
				new Point(imageLeft + imageWidth / 2, middleY + halfHeight)
			};

			using (Brush brush = new SolidBrush(color))
				drawParams.Graphics.FillPolygon(brush, points);
		}

		#endregion // DrawSwapDropdown

		#region GetImageRectForElement

		/// <summary>
		/// Returns a square whose side is the smaller side of the element's drawing rect, less
		/// HEADER_BUTTON_PADDING and two RaisedSoft border thicknesses when useButtonPadding is
		/// set, centred in that rect. No lower bound is applied, so a small element can give a side
		/// of zero or less.
		/// </summary>
		internal static Rectangle GetImageRectForElement(ref UIElementDrawParams drawParams, UltraGridLayout layout, bool useButtonPadding = true)
		{
			// first, determine the max rect we can use
			// we'll square and center it
			Rectangle uiElementRect = drawParams.ElementDrawingRect;
			int min = Math.Min(uiElementRect.Width, uiElementRect.Height);

			// next, account for padding, so we don't draw up close and personal to the border.
			if (useButtonPadding)
			{
                int borderThickness = layout.GetBorderThickness(UIElementBorderStyle.RaisedSoft);
				min -= layout.HEADER_BUTTON_PADDING + borderThickness * 2;
			}

			Rectangle drawImageRect = new Rectangle(0, 0, min, min);
			DrawUtility.AdjustHAlign(HAlign.Center, ref drawImageRect, uiElementRect);
			DrawUtility.AdjustVAlign(VAlign.Middle, ref drawImageRect, uiElementRect);

			return drawImageRect;
		}

		#endregion // GetImageRectForElement
	}
}
