// Stand-in for the vendor control library (not its code): the library's drawing helpers.
using System.Windows.Forms;
using System;
using System.Drawing;
using System.Drawing.Imaging;

namespace Infragistics.Win
{
	public class DrawUtility
	{
		/// <summary>A new bitmap holding a copy of the image (drawn through the attributes when given).</summary>
		public static Image CopyImage(Image image, System.Drawing.Imaging.ImageAttributes imageAttributes)
		{
			if (image == null)
				return null;
			Bitmap copy = new Bitmap(image.Width, image.Height);
			using (Graphics g = Graphics.FromImage(copy))
				g.DrawImage(image, new Rectangle(0, 0, image.Width, image.Height), 0, 0, image.Width, image.Height, GraphicsUnit.Pixel, imageAttributes);
			return copy;
		}

		private static SizeF? screenDpi;

		// The DPI of the screen, read once.
		public static SizeF ScreenDpi
		{
			get
			{
				if (screenDpi == null)
				{
					using (Graphics g = Graphics.FromHwnd(IntPtr.Zero))
						screenDpi = new SizeF(g.DpiX, g.DpiY);
				}
				return screenDpi.Value;
			}
			internal set { screenDpi = value; }
		}

		// The icon as a bitmap (none for no icon).
		public static Bitmap IconToBitmap(Icon icon)
		{
			return icon == null ? null : icon.ToBitmap();
		}

		// Draws the source part of the image into the destination, clipped to the invalid rect,
		// with the opacity (0-255) applied.
		public static void DrawImage(Graphics graphics, Image image, short opacity, Rectangle destRect, Rectangle sourceRect,
			Rectangle invalidRect, ImageAttributes imageAttributes, bool flag, ColorRenderMode colorRenderMode)
		{
			ColorMatrix matrix = new ColorMatrix();
			matrix.Matrix33 = opacity / 255f;
			using (ImageAttributes attributes = new ImageAttributes())
			{
				attributes.SetColorMatrix(matrix);
				Region clip = graphics.Clip;
				graphics.SetClip(invalidRect);
				graphics.DrawImage(image, destRect, sourceRect.X, sourceRect.Y, sourceRect.Width, sourceRect.Height, GraphicsUnit.Pixel, attributes);
				graphics.Clip = clip;
			}
		}

		/// <summary>The alpha level (0-255) an element is drawn with: 0 for Transparent, else its own level, 255 when it has none.</summary>
		public static short GetAlphaLevel(AlphaBlendMode mode, Alpha alpha, short alphaLevel)
		{
			if (alpha == Alpha.Transparent)
				return 0;
			return alphaLevel > 0 ? alphaLevel : (short)255;
		}

		/// <summary>The colour with its alpha scaled by the level (0-255); an empty colour stays empty.</summary>
		public static Color GetAlphaBlendColor(Color color, short alphaLevel)
		{
			if (color.IsEmpty || alphaLevel >= 255)
				return color;
			return Color.FromArgb(color.A * Math.Max((short)0, alphaLevel) / 255, color);
		}

		/// <summary>Draws the text in the rectangle, rotated by its orientation's degrees about the rectangle's top left.</summary>
		public static void DrawString(ref DrawStringParameters parameters)
		{
			Graphics g = parameters.Graphics;
			System.Drawing.Drawing2D.GraphicsState state = g.Save();
			RectangleF rect = parameters.Rectangle;
			int degrees = parameters.TextOrientation == null ? 0 : parameters.TextOrientation.Degrees;
			g.TranslateTransform(rect.X, rect.Y);
			g.RotateTransform(degrees);
			g.DrawString(parameters.Text ?? string.Empty, parameters.Font, parameters.Brush, new RectangleF(PointF.Empty, rect.Size), parameters.Format);
			g.Restore(state);
		}

		/// <summary>Measures the text and gives the corners of its rectangle rotated by its orientation's degrees about the top left.</summary>
		public static void GetRotatedTextInfo(ref DrawStringParameters parameters, out SizeF boundingBoxNoRotation, out SizeF boundingBox,
			out RectangleF rectNoRotation, out SizeF newTextSize, out PointF[] rotatedCorners)
		{
			SizeF size = parameters.Graphics.MeasureString(parameters.Text ?? string.Empty, parameters.Font);
			RectangleF rect = parameters.Rectangle;
			double radians = (parameters.TextOrientation == null ? 0 : parameters.TextOrientation.Degrees) * Math.PI / 180;
			float cos = (float)Math.Cos(radians), sin = (float)Math.Sin(radians);
			PointF[] corners = { new PointF(0, 0), new PointF(size.Width, 0), new PointF(size.Width, size.Height), new PointF(0, size.Height) };
			rotatedCorners = new PointF[4];
			float minX = float.MaxValue, minY = float.MaxValue, maxX = float.MinValue, maxY = float.MinValue;
			for (int i = 0; i < 4; i++)
			{
				rotatedCorners[i] = new PointF(rect.X + corners[i].X * cos - corners[i].Y * sin, rect.Y + corners[i].X * sin + corners[i].Y * cos);
				minX = Math.Min(minX, rotatedCorners[i].X); maxX = Math.Max(maxX, rotatedCorners[i].X);
				minY = Math.Min(minY, rotatedCorners[i].Y); maxY = Math.Max(maxY, rotatedCorners[i].Y);
			}
			boundingBoxNoRotation = size;
			boundingBox = new SizeF(maxX - minX, maxY - minY);
			rectNoRotation = new RectangleF(rect.Location, size);
			newTextSize = size;
		}

		/// <summary>No border for None and Default, one pixel a side for every other style.</summary>
		public static UIElementBorderWidths CalculateBorderWidths(UIElementBorderStyle borderStyle)
		{
			int width = borderStyle == UIElementBorderStyle.None || borderStyle == UIElementBorderStyle.Default ? 0 : 1;
			return new UIElementBorderWidths(width, width, width, width);
		}

		/// <summary>One pixel a side on the given sides for every button style.</summary>
		public static UIElementBorderWidths CalculateButtonBorderWidths(UIElementButtonStyle buttonStyle, UIElementButtonState buttonState, Border3DSide sides, UIElement element, bool ignoreTheme)
		{
			return new UIElementBorderWidths(
				(sides & Border3DSide.Left) != 0 ? 1 : 0,
				(sides & Border3DSide.Top) != 0 ? 1 : 0,
				(sides & Border3DSide.Right) != 0 ? 1 : 0,
				(sides & Border3DSide.Bottom) != 0 ? 1 : 0);
		}

		// Places the rectangle at the left, centre or right of the container.
		public static void AdjustHAlign(HAlign hAlign, ref Rectangle rect, Rectangle container)
		{
			if (hAlign == HAlign.Center)
				rect.X = container.X + (container.Width - rect.Width) / 2;
			else if (hAlign == HAlign.Right)
				rect.X = container.Right - rect.Width;
			else
				rect.X = container.X;
		}

		// Places the rectangle at the top, middle or bottom of the container.
		public static void AdjustVAlign(VAlign vAlign, ref Rectangle rect, Rectangle container)
		{
			if (vAlign == VAlign.Middle)
				rect.Y = container.Y + (container.Height - rect.Height) / 2;
			else if (vAlign == VAlign.Bottom)
				rect.Y = container.Bottom - rect.Height;
			else
				rect.Y = container.Y;
		}

		public static GdiDrawStringFlags GetGdiDrawStringFlags(System.Windows.Forms.Control control)
		{
			return GdiDrawStringFlags.Default;
		}

		// Text is measured and drawn with GDI+.
		public static SizeF MeasureString(Graphics graphics, string text, Font font, GdiDrawStringFlags flags)
		{
			return graphics.MeasureString(text, font);
		}

		public static SizeF MeasureString(Graphics graphics, string text, Font font, int width, GdiDrawStringFlags flags)
		{
			return graphics.MeasureString(text, font, width);
		}

		public static void DrawString(Graphics graphics, string text, Font font, Color color, Rectangle rect, StringFormat format, GdiDrawStringFlags flags)
		{
			using (Brush brush = new SolidBrush(color))
				graphics.DrawString(text, font, brush, rect, format);
		}

		/// <summary>Moves the rect across inside the container to the alignment (Left/Default keep the container's left edge).</summary>
		public static void AdjustHAlign(HAlign hAlign, ref RectangleF rect, RectangleF container)
		{
			switch (hAlign)
			{
				case HAlign.Center: rect.X = container.Left + (container.Width - rect.Width) / 2; break;
				case HAlign.Right: rect.X = container.Right - rect.Width; break;
				default: rect.X = container.Left; break;
			}
		}

		/// <summary>Moves the rect up or down inside the container to the alignment (Top/Default keep the container's top edge).</summary>
		public static void AdjustVAlign(VAlign vAlign, ref RectangleF rect, RectangleF container)
		{
			switch (vAlign)
			{
				case VAlign.Middle: rect.Y = container.Top + (container.Height - rect.Height) / 2; break;
				case VAlign.Bottom: rect.Y = container.Bottom - rect.Height; break;
				default: rect.Y = container.Top; break;
			}
		}
	}
}
