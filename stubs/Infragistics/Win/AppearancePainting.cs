// Stand-in for the vendor control library (not its code): plain drawing of an appearance's background, font and of a border style.
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Infragistics.Win
{
	internal static class AppearancePainting
	{
		/// <summary>Fills the rectangle as the appearance asks: its back colour (at its alpha), blended to BackColor2 by the gradient style,
		/// the hatch over it, then the background image (stretched, tiled or centred).</summary>
		internal static void FillBackground(Graphics g, Rectangle r, Appearance a)
		{
			if (a == null || r.Width <= 0 || r.Height <= 0)
				return;
			if (!a.BackColor.IsEmpty && a.BackColorAlpha != Alpha.Transparent)
			{
				Color back = WithAlpha(a.BackColor, a.BackColorAlpha, a.AlphaLevel);
				Color back2 = a.BackColor2.IsEmpty ? Color.Empty : WithAlpha(a.BackColor2, a.BackColorAlpha, a.AlphaLevel);
				FillGradient(g, r, back, back2, a.BackGradientStyle);
				HatchStyle hatch;
				if (a.BackHatchStyle != BackHatchStyle.Default && a.BackHatchStyle != BackHatchStyle.None && System.Enum.TryParse(a.BackHatchStyle.ToString(), out hatch))
					using (HatchBrush brush = new HatchBrush(hatch, back2.IsEmpty ? SystemColors.ControlDark : back2, Color.Transparent))
						g.FillRectangle(brush, r);
			}
			Image image = a.ImageBackground;
			if (image == null)
				return;
			if (a.ImageBackgroundStyle == ImageBackgroundStyle.Tiled)
				using (TextureBrush brush = new TextureBrush(image))
				{
					brush.TranslateTransform(r.X, r.Y);
					g.FillRectangle(brush, r);
				}
			else if (a.ImageBackgroundStyle == ImageBackgroundStyle.Centered)
				g.DrawImage(image, r.X + (r.Width - image.Width) / 2, r.Y + (r.Height - image.Height) / 2, image.Width, image.Height);
			else
				g.DrawImage(image, r);
		}

		/// <summary>The colour at the alpha level where the alpha setting asks for it.</summary>
		private static Color WithAlpha(Color color, Alpha alpha, short level)
		{
			return alpha == Alpha.UseAlphaLevel && level > 0 && level < 255 ? Color.FromArgb(level * color.A / 255, color) : color;
		}

		/// <summary>The colour that the appearance's back colour (at its alpha) makes laid over the colour under it (that colour where it sets none).</summary>
		internal static Color Tint(Color under, Appearance a)
		{
			if (a == null || a.BackColor.IsEmpty || a.BackColorAlpha == Alpha.Transparent)
				return under;
			Color over = WithAlpha(a.BackColor, a.BackColorAlpha, a.AlphaLevel);
			return Color.FromArgb((over.R * over.A + under.R * (255 - over.A)) / 255, (over.G * over.A + under.G * (255 - over.A)) / 255, (over.B * over.A + under.B * (255 - over.A)) / 255);
		}

		/// <summary>Fills with the colour, or blends the colours the gradient style's way: linear (vertical, horizontal, diagonal, the glass styles by
		/// their side), a bump (the second colour in the middle), or from the middle out (circular, elliptical, rectangular).</summary>
		private static void FillGradient(Graphics g, Rectangle r, Color back, Color back2, GradientStyle style)
		{
			string name = style.ToString();
			if (back2.IsEmpty || style == GradientStyle.Default || style == GradientStyle.None)
			{
				using (SolidBrush solid = new SolidBrush(back))
					g.FillRectangle(solid, r);
				return;
			}
			if (style == GradientStyle.Circular || style == GradientStyle.Elliptical || style == GradientStyle.Rectangular)
			{
				using (GraphicsPath path = new GraphicsPath())
				{
					if (style == GradientStyle.Rectangular)
						path.AddRectangle(r);
					else if (style == GradientStyle.Elliptical)
					{
						// The corners outside the ellipse keep the outer colour.
						using (SolidBrush solid = new SolidBrush(back))
							g.FillRectangle(solid, r);
						path.AddEllipse(r);
					}
					else
					{
						// A circle round the rectangle's corners.
						int radius = (int)System.Math.Ceiling(System.Math.Sqrt(r.Width * r.Width + r.Height * r.Height) / 2);
						path.AddEllipse(r.X + r.Width / 2 - radius, r.Y + r.Height / 2 - radius, 2 * radius, 2 * radius);
					}
					using (PathGradientBrush radial = new PathGradientBrush(path) { CenterColor = back2, SurroundColors = new[] { back } })
					{
						Region clip = g.Clip;
						g.SetClip(r, CombineMode.Intersect);
						g.FillPath(radial, path);
						g.Clip = clip;
					}
				}
				return;
			}
			LinearGradientMode mode = name == "ForwardDiagonal" ? LinearGradientMode.ForwardDiagonal
				: name == "BackwardDiagonal" ? LinearGradientMode.BackwardDiagonal
				: name.StartsWith("Horizontal") && !name.Contains("With") || name.StartsWith("GlassLeft") || name.StartsWith("GlassRight") ? LinearGradientMode.Horizontal
				: LinearGradientMode.Vertical;
			using (LinearGradientBrush linear = new LinearGradientBrush(r, back, back2, mode))
			{
				if (name.EndsWith("Bump"))
					linear.SetBlendTriangularShape(0.5f);
				g.FillRectangle(linear, r);
			}
		}

		/// <summary>Draws the border style round the rectangle (in the colour given, else the style's own); None and Default draw none.</summary>
		internal static void DrawBorder(Graphics g, Rectangle r, UIElementBorderStyle style, Color color)
		{
			if (r.Width <= 1 || r.Height <= 1)
				return;
			switch (style)
			{
				case UIElementBorderStyle.Default:
				case UIElementBorderStyle.None:
					return;
				case UIElementBorderStyle.Inset:
					ControlPaint.DrawBorder3D(g, r, Border3DStyle.Sunken);
					return;
				case UIElementBorderStyle.InsetSoft:
					ControlPaint.DrawBorder3D(g, r, Border3DStyle.SunkenOuter);
					return;
				case UIElementBorderStyle.Raised:
					ControlPaint.DrawBorder3D(g, r, Border3DStyle.Raised);
					return;
				case UIElementBorderStyle.RaisedSoft:
					ControlPaint.DrawBorder3D(g, r, Border3DStyle.RaisedInner);
					return;
				case UIElementBorderStyle.Etched:
					ControlPaint.DrawBorder3D(g, r, Border3DStyle.Etched);
					return;
			}
			using (Pen pen = new Pen(color.IsEmpty ? SystemColors.ControlDark : color, style == UIElementBorderStyle.Rounded4Thick ? 2 : 1))
			{
				if (style == UIElementBorderStyle.Dashed)
					pen.DashStyle = DashStyle.Dash;
				else if (style == UIElementBorderStyle.Dotted)
					pen.DashStyle = DashStyle.Dot;
				Rectangle edge = new Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1);
				string name = style.ToString();
				if (!name.StartsWith("Rounded"))
				{
					g.DrawRectangle(pen, edge);
					return;
				}
				int corner = name.StartsWith("Rounded1") ? 2 : name == "Rounded3" ? 6 : 8;
				using (GraphicsPath path = RoundedRectangle(edge, corner))
				{
					SmoothingMode smoothing = g.SmoothingMode;
					g.SmoothingMode = SmoothingMode.AntiAlias;
					g.DrawPath(pen, path);
					g.SmoothingMode = smoothing;
				}
			}
		}

		/// <summary>The outline of the rectangle with its corners rounded (arcs of the given diameter).</summary>
		internal static GraphicsPath RoundedRectangle(Rectangle edge, int corner)
		{
			GraphicsPath path = new GraphicsPath();
			path.AddArc(edge.X, edge.Y, corner, corner, 180, 90);
			path.AddArc(edge.Right - corner, edge.Y, corner, corner, 270, 90);
			path.AddArc(edge.Right - corner, edge.Bottom - corner, corner, corner, 0, 90);
			path.AddArc(edge.X, edge.Bottom - corner, corner, corner, 90, 90);
			path.CloseFigure();
			return path;
		}

		/// <summary>The width the border style takes on each side.</summary>
		internal static int BorderWidth(UIElementBorderStyle style)
		{
			switch (style)
			{
				case UIElementBorderStyle.Default:
				case UIElementBorderStyle.None:
					return 0;
				case UIElementBorderStyle.Inset:
				case UIElementBorderStyle.Raised:
				case UIElementBorderStyle.Etched:
				case UIElementBorderStyle.Rounded3:
				case UIElementBorderStyle.Rounded4:
				case UIElementBorderStyle.Rounded4Thick:
					return 2;
				default:
					return 1;
			}
		}

		/// <summary>The base font with the font data's name, size, bold, italic, underline and strikeout applied; null when none changes it.</summary>
		internal static Font CreateFont(Font baseFont, FontData data)
		{
			if (data == null || baseFont == null)
				return null;
			FontStyle style = baseFont.Style;
			style = Apply(style, FontStyle.Bold, data.Bold);
			style = Apply(style, FontStyle.Italic, data.Italic);
			style = Apply(style, FontStyle.Underline, data.Underline);
			style = Apply(style, FontStyle.Strikeout, data.Strikeout);
			string name = string.IsNullOrEmpty(data.Name) ? baseFont.Name : data.Name;
			float size = data.SizeInPoints > 0 ? data.SizeInPoints : baseFont.SizeInPoints;
			if (name == baseFont.Name && size == baseFont.SizeInPoints && style == baseFont.Style)
				return null;
			return new Font(name, size, style, GraphicsUnit.Point);
		}

		private static FontStyle Apply(FontStyle style, FontStyle flag, DefaultableBoolean value)
		{
			return value == DefaultableBoolean.True ? style | flag : value == DefaultableBoolean.False ? style & ~flag : style;
		}
	}
}
