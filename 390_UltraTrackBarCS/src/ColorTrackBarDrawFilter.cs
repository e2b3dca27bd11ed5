/*
 * Paints a track bar's track as a colour strip in place of its back colour, one line per pixel
 * column, or per row from the bottom up when vertical. DrawElement maps each pixel to a track
 * value, and GetColorFromValue varies hue, saturation or brightness with it. Setting BaseHue
 * repaints the track bar.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;

namespace UltraTrackBar_CS
{
	/// <summary>
	/// Draws a colour track bar's track as a colour strip: each column (or row, for a vertical
	/// track bar) in the colour of the value at that position (the C# copy of 091's filter).
	/// </summary>
	public class ColorTrackBarDrawFilter : IUIElementDrawFilter
	{
		public enum ColorProperty
		{
			Hue,
			Saturation,
			Brightness
		}

		private ColorProperty colorProperty;
		private int baseHue;
		private UltraTrackBar trackBar;

		public ColorTrackBarDrawFilter(UltraTrackBar trackBar, ColorProperty colorProperty)
			: this(trackBar, colorProperty, 0)
		{
		}

		public ColorTrackBarDrawFilter(UltraTrackBar trackBar, ColorProperty colorProperty, int baseHue)
		{
			if (trackBar == null)
				throw new ArgumentNullException("trackBar");
			this.trackBar = trackBar;
			this.colorProperty = colorProperty;
			this.BaseHue = baseHue;
		}

		public DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams)
		{
			// Only the track element is filtered, and only before its back colour is drawn.
			return drawParams.Element is TrackUIElement ? DrawPhase.BeforeDrawBackColor : DrawPhase.None;
		}

		public bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
		{
			if (drawPhase != DrawPhase.BeforeDrawBackColor)
				return false;

			Rectangle rect = drawParams.ElementDrawingRect;
			// An empty rectangle has nothing to draw, but returning true still skips the default
			// back colour.
			if (rect.Width <= 0 || rect.Height <= 0)
				return true;

			bool horizontal = this.trackBar.Orientation == Orientation.Horizontal;
			int length = horizontal ? rect.Width : rect.Height;
			int range = this.trackBar.MaxValue - this.trackBar.MinValue;
			for (int i = 0; i < length; i++)
			{
				// Spreads the value range evenly over the pixels, ends included: with range 100
				// and length 201, pixel 100 gets MinValue + round(100 * 100 / 200) = MinValue +
				// 50. Max(1, …) keeps a one-pixel track from dividing by zero.
				int value = this.trackBar.MinValue + (int)Math.Round(range * (double)i / Math.Max(1, length - 1));
				using (Pen pen = new Pen(this.GetColorFromValue(value)))
				{
					if (horizontal)
						drawParams.Graphics.DrawLine(pen, rect.Left + i, rect.Top, rect.Left + i, rect.Bottom - 1);
					else
						drawParams.Graphics.DrawLine(pen, rect.Left, rect.Bottom - 1 - i, rect.Right - 1, rect.Bottom - 1 - i);
				}
			}
			return true;
		}

		public Color GetColorFromValue(int value)
		{
			switch (this.colorProperty)
			{
				case ColorProperty.Hue:
					return XPItemColor.ColorFromHLS(value, 0.5f, 1.0f);
				case ColorProperty.Saturation:
					return XPItemColor.ColorFromHLS(this.BaseHue, 0.5f, value / 255.0f);
				case ColorProperty.Brightness:
					return XPItemColor.ColorFromHLS(this.BaseHue, value / 255.0f, 1.0f);
				default:
					return Color.Black;
			}
		}

		public int BaseHue
		{
			get { return this.baseHue; }
			set
			{
				// Hues run from 0 to 359; the check runs before the field changes, so a rejected
				// value keeps the old hue.
				if (value < 0 || value > 359)
					throw new ArgumentOutOfRangeException("value", "baseHue must be between 0 and 359");
				this.baseHue = value;
				this.trackBar.Invalidate();
			}
		}
	}
}
