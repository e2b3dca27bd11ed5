// Stand-in for the vendor control library (not its code): the color palette control. It draws the chosen
// colors, the color's components, wells of standard and custom colors, an alpha bar, the options and swap
// buttons and a color grabber, as its PaletteInfo sets them; a click picks.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraColorPalette
{
	public class UltraColorPalette : UltraControlBase
	{
		private static readonly Color[] Hues = { Color.Red, Color.Orange, Color.Yellow, Color.Lime, Color.Cyan, Color.Blue, Color.Purple, Color.Magenta };
		private readonly UltraPaletteInfo paletteInfo = new UltraPaletteInfo();
		private readonly CustomColorsCollection customColors = new CustomColorsCollection();
		private OptionsContextMenuManager optionsMenu;
		private Color color, secondaryColor;
		private bool grabbing;
		private Point grabPoint;

		public UltraColorPalette()
		{
			this.paletteInfo.Owner = this;
			this.customColors.CollectionChanged += delegate { this.Invalidate(); };
			this.SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
			this.BackColor = SystemColors.Control;
		}

		public UltraPaletteInfo PaletteInfo
		{
			get { return this.paletteInfo; }
		}

		public Color Color { get { return this.color; } set { this.color = value; this.Invalidate(); } }
		public Color SecondaryColor { get { return this.secondaryColor; } set { this.secondaryColor = value; this.Invalidate(); } }

		public ColorComponents ColorComponentsResolved
		{
			get { return this.paletteInfo.ColorComponents; }
		}

		private static bool Resolve(DefaultableBoolean value, bool defaultValue)
		{
			return value == DefaultableBoolean.Default ? defaultValue : value == DefaultableBoolean.True;
		}

		private bool AlphaShown { get { return Resolve(this.paletteInfo.AllowAlpha, true); } }
		private bool SecondaryShown { get { return Resolve(this.paletteInfo.ShowSecondaryColor, false); } }
		private bool SwapShown { get { return this.SecondaryShown && Resolve(this.paletteInfo.ShowSwapButton, true); } }
		private bool OptionsShown { get { return Resolve(this.paletteInfo.ShowOptionsButton, true); } }
		private bool GrabberShown { get { return Resolve(this.paletteInfo.ShowColorGrabber, true); } }
		private bool CustomShown { get { return Resolve(this.paletteInfo.ShowCustomColors, true); } }

		// Compact wells are smaller and touch; the standard ones have a gap.
		private int WellSize { get { return this.paletteInfo.ViewStyle == ColorPaletteViewStyle.Compact ? 11 : 18; } }
		private int WellGap { get { return this.paletteInfo.ViewStyle == ColorPaletteViewStyle.Compact ? 0 : 3; } }

		private Rectangle SwapRect { get { return new Rectangle(44, 4, 18, 18); } }
		private Rectangle OptionsRect { get { return new Rectangle(this.ClientSize.Width - 26, 4, 22, 22); } }
		private Rectangle GrabberRect { get { return new Rectangle(this.ClientSize.Width - (this.OptionsShown ? 52 : 26), 4, 22, 22); } }
		private int WellsTop { get { return 40; } }

		// The standard colors: each hue from light to dark, then a grey row.
		private static Color WellColor(int row, int column)
		{
			if (row == 5)
				return Mix(Color.White, Color.Black, column / 7f);
			float[] shades = { 0.6f, 0.3f, 0f, -0.3f, -0.6f };
			float shade = shades[row];
			return shade >= 0 ? Mix(Hues[column], Color.White, shade) : Mix(Hues[column], Color.Black, -shade);
		}

		private static Color Mix(Color a, Color b, float amount)
		{
			return Color.FromArgb((int)(a.R + (b.R - a.R) * amount), (int)(a.G + (b.G - a.G) * amount), (int)(a.B + (b.B - a.B) * amount));
		}

		private Rectangle WellRect(int row, int column)
		{
			int step = this.WellSize + this.WellGap;
			return new Rectangle(4 + column * step, this.WellsTop + row * step, this.WellSize, this.WellSize);
		}

		private int CustomTop { get { return this.WellRect(6, 0).Top + 8; } }
		private Rectangle CustomRect(int index) { Rectangle r = this.WellRect(0, index); r.Y = this.CustomTop; return r; }
		private Rectangle AlphaRect { get { return new Rectangle(4, (this.CustomShown ? this.CustomRect(0).Bottom : this.WellRect(5, 0).Bottom) + 10, 8 * (this.WellSize + this.WellGap) - this.WellGap, 14); } }

		private string ComponentsText()
		{
			Color c = this.color;
			string text;
			switch (this.paletteInfo.ColorComponents)
			{
				case ColorComponents.HSL:
					text = string.Format("H {0:0}  S {1:0}%  L {2:0}%", c.GetHue(), c.GetSaturation() * 100, c.GetBrightness() * 100);
					break;
				case ColorComponents.CMYK:
					float k = 1 - Math.Max(c.R, Math.Max(c.G, c.B)) / 255f;
					Func<byte, float> part = v => k >= 1 ? 0 : (1 - v / 255f - k) / (1 - k) * 100;
					text = string.Format("C {0:0}%  M {1:0}%  Y {2:0}%  K {3:0}%", part(c.R), part(c.G), part(c.B), k * 100);
					break;
				default:
					text = string.Format("R {0}  G {1}  B {2}", c.R, c.G, c.B);
					break;
			}
			return this.AlphaShown ? text + "  A " + c.A : text;
		}

		private static void FillColor(Graphics g, Rectangle r, Color c)
		{
			if (c.A < 255)
				using (System.Drawing.Drawing2D.HatchBrush checker = new System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.LargeCheckerBoard, Color.LightGray, Color.White))
					g.FillRectangle(checker, r);
			using (SolidBrush brush = new SolidBrush(c))
				g.FillRectangle(brush, r);
			g.DrawRectangle(SystemPens.ControlDarkDark, r);
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Graphics g = e.Graphics;
			if (this.SecondaryShown)
				FillColor(g, new Rectangle(18, 18, 22, 22), this.secondaryColor);
			FillColor(g, new Rectangle(4, 4, 22, 22), this.color);
			if (this.SwapShown)
			{
				ControlPaint.DrawButton(g, this.SwapRect, ButtonState.Normal);
				TextRenderer.DrawText(g, "\u21c4", this.Font, this.SwapRect, this.ForeColor);
			}
			TextRenderer.DrawText(g, this.ComponentsText(), this.Font, new Point(this.SwapShown ? 68 : 46, 8), this.ForeColor);
			if (this.OptionsShown)
			{
				ControlPaint.DrawButton(g, this.OptionsRect, ButtonState.Normal);
				TextRenderer.DrawText(g, "...", this.Font, this.OptionsRect, this.ForeColor);
			}
			if (this.GrabberShown)
			{
				Rectangle r = this.GrabberRect;
				ControlPaint.DrawButton(g, r, this.grabbing ? ButtonState.Pushed : ButtonState.Normal);
				g.DrawEllipse(SystemPens.ControlText, r.X + 6, r.Y + 6, 10, 10);
				g.DrawLine(SystemPens.ControlText, r.X + 11, r.Y + 3, r.X + 11, r.Bottom - 4);
				g.DrawLine(SystemPens.ControlText, r.X + 3, r.Y + 11, r.Right - 4, r.Y + 11);
			}
			for (int row = 0; row < 6; row++)
				for (int column = 0; column < 8; column++)
					FillColor(g, this.WellRect(row, column), WellColor(row, column));
			if (this.CustomShown)
				for (int i = 0; i < 8; i++)
				{
					if (i < this.customColors.Count)
						FillColor(g, this.CustomRect(i), this.customColors[i]);
					else
						g.DrawRectangle(SystemPens.ControlDark, this.CustomRect(i));
				}
			if (this.AlphaShown)
			{
				Rectangle bar = this.AlphaRect;
				for (int x = 0; x < bar.Width; x += 4)
					FillColor(g, new Rectangle(bar.X + x, bar.Y, Math.Min(4, bar.Width - x), bar.Height), Color.FromArgb(255 * x / bar.Width, this.color));
				int at = bar.X + bar.Width * this.color.A / 255;
				g.FillPolygon(SystemBrushes.ControlText, new[] { new Point(at - 4, bar.Bottom + 6), new Point(at + 4, bar.Bottom + 6), new Point(at, bar.Bottom) });
			}
			if (this.grabbing)
				this.DrawZoomArea(g);
		}

		// The area round the grabber's point, magnified in the corner that ColorGrabberZoomAreaLocation names.
		private void DrawZoomArea(Graphics g)
		{
			const int size = 64;
			bool right = this.paletteInfo.ColorGrabberZoomAreaLocation == ColorGrabberZoomAreaLocation.TopRight || this.paletteInfo.ColorGrabberZoomAreaLocation == ColorGrabberZoomAreaLocation.BottomRight;
			bool bottom = this.paletteInfo.ColorGrabberZoomAreaLocation == ColorGrabberZoomAreaLocation.BottomLeft || this.paletteInfo.ColorGrabberZoomAreaLocation == ColorGrabberZoomAreaLocation.BottomRight;
			Rectangle area = new Rectangle(right ? this.ClientSize.Width - size - 4 : 4, bottom ? this.ClientSize.Height - size - 4 : this.WellsTop, size, size);
			using (Bitmap shot = new Bitmap(8, 8))
			{
				using (Graphics sg = Graphics.FromImage(shot))
					sg.CopyFromScreen(this.grabPoint.X - 4, this.grabPoint.Y - 4, 0, 0, shot.Size);
				g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.NearestNeighbor;
				g.DrawImage(shot, area);
			}
			g.DrawRectangle(SystemPens.ControlText, area);
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			if (this.GrabberShown && this.GrabberRect.Contains(e.Location))
			{
				this.grabbing = true;
				this.grabPoint = this.PointToScreen(e.Location);
				this.Capture = true;
				this.Invalidate();
				return;
			}
			if (this.OptionsShown && this.OptionsRect.Contains(e.Location))
			{
				if (this.optionsMenu == null)
					this.optionsMenu = new OptionsContextMenuManager(this);
				this.optionsMenu.Show(this, new Point(this.OptionsRect.Left, this.OptionsRect.Bottom));
				return;
			}
			if (this.SwapShown && this.SwapRect.Contains(e.Location))
			{
				Color swap = this.color;
				this.Color = this.secondaryColor;
				this.SecondaryColor = swap;
				return;
			}
			if (this.AlphaShown && this.AlphaRect.Contains(e.Location))
			{
				this.Color = Color.FromArgb(Math.Min(255, 255 * (e.X - this.AlphaRect.X) / this.AlphaRect.Width), this.color);
				return;
			}
			for (int i = 0; this.CustomShown && i < 8; i++)
				if (this.CustomRect(i).Contains(e.Location))
				{
					// An empty custom well keeps the current color; a filled one is picked like a standard well.
					if (i < this.customColors.Count)
						this.Pick(this.customColors[i], e.Button);
					else
						this.customColors.Add(this.color);
					return;
				}
			for (int row = 0; row < 6; row++)
				for (int column = 0; column < 8; column++)
					if (this.WellRect(row, column).Contains(e.Location))
						this.Pick(WellColor(row, column), e.Button);
		}

		// The left button picks the color, the right one the secondary color where it is shown; the alpha stays.
		private void Pick(Color picked, MouseButtons button)
		{
			if (button == MouseButtons.Right && this.SecondaryShown)
				this.SecondaryColor = Color.FromArgb(this.secondaryColor.A == 0 ? 255 : this.secondaryColor.A, picked);
			else
				this.Color = Color.FromArgb(this.AlphaShown && this.color.A > 0 ? this.color.A : 255, picked);
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			if (this.grabbing)
			{
				this.grabPoint = this.PointToScreen(e.Location);
				this.Invalidate();
			}
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			if (!this.grabbing)
				return;
			this.grabbing = false;
			this.Capture = false;
			using (Bitmap pixel = new Bitmap(1, 1))
			{
				using (Graphics g = Graphics.FromImage(pixel))
					g.CopyFromScreen(this.PointToScreen(e.Location), Point.Empty, pixel.Size);
				this.Color = pixel.GetPixel(0, 0);
			}
		}
	}
}
