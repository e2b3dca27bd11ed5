// Stand-in for the vendor control library (not its code): a progress bar with a label and a fill appearance (drawn plainly: the fill, whole or in blocks, left to right, right to left or bottom up, in the fill appearance's colour, gradient or image, and the label's text with its tokens replaced).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinProgressBar
{
	public class UltraProgressBar : ProgressBar, ISupportInitialize
	{
		private Appearance fillAppearance;

		public UltraProgressBar()
		{
			this.SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
			this.ForeColor = SystemColors.ControlText;
		}

		private ProgressBarStyle style;

		/// <summary>Continuous styles fill in one piece, Segmented and SegmentedPartial in blocks.</summary>
		public new ProgressBarStyle Style
		{
			get { return this.style; }
			set { this.style = value; this.Invalidate(); }
		}

		private Orientation orientation;
		private bool textVisible = true;

		/// <summary>Horizontal bars fill from the left (the right where RightToLeft), vertical ones from the bottom.</summary>
		public Orientation Orientation
		{
			get { return this.orientation; }
			set { this.orientation = value; this.Invalidate(); }
		}

		/// <summary>Whether the label (Text, "[Formatted]" when empty) is drawn over the bar.</summary>
		public bool TextVisible
		{
			get { return this.textVisible; }
			set { this.textVisible = value; this.Invalidate(); }
		}
		public DefaultableBoolean UseOsThemes { get; set; }

		/// <summary>The fill's look, made on first use; a change of it draws the bar again.</summary>
		public Appearance FillAppearance
		{
			get
			{
				if (this.fillAppearance == null)
				{
					this.fillAppearance = new Appearance();
					this.fillAppearance.Changed += this.OnFillAppearanceChanged;
				}
				return this.fillAppearance;
			}
			set
			{
				if (this.fillAppearance != null)
					this.fillAppearance.Changed -= this.OnFillAppearanceChanged;
				this.fillAppearance = value;
				if (value != null)
					value.Changed += this.OnFillAppearanceChanged;
				this.Invalidate();
			}
		}

		private void OnFillAppearanceChanged(object sender, System.EventArgs e)
		{
			this.Invalidate();
		}

		/// <summary>The label with its tokens replaced: [Value], [Minimum], [Maximum], [Remaining], [Percent] and [Formatted] (the percentage with its sign).</summary>
		private string LabelText
		{
			get
			{
				int range = this.Maximum - this.Minimum;
				int percent = range <= 0 ? 0 : (int)Math.Round(100.0 * (this.Value - this.Minimum) / range);
				string text = string.IsNullOrEmpty(this.Text) ? "[Formatted]" : this.Text;
				return text.Replace("[Formatted]", percent + "%").Replace("[Percent]", percent.ToString()).Replace("[Value]", this.Value.ToString())
					.Replace("[Minimum]", this.Minimum.ToString()).Replace("[Maximum]", this.Maximum.ToString()).Replace("[Remaining]", (this.Maximum - this.Value).ToString());
			}
		}

		protected override void OnTextChanged(System.EventArgs e)
		{
			base.OnTextChanged(e);
			this.Invalidate();
		}

		protected override void OnRightToLeftChanged(System.EventArgs e)
		{
			base.OnRightToLeftChanged(e);
			this.Invalidate();
		}

		/// <summary>Draws over the base bar: the background, the filled part and the label (in the fill appearance's fore colour over the fill).</summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Graphics g = e.Graphics;
			Rectangle bounds = new Rectangle(1, 1, Math.Max(0, this.Width - 2), Math.Max(0, this.Height - 2));
			using (Brush back = new SolidBrush(this.BackColor))
				g.FillRectangle(back, this.ClientRectangle);
			g.DrawRectangle(SystemPens.ControlDark, 0, 0, this.Width - 1, this.Height - 1);
			int range = this.Maximum - this.Minimum;
			double part = range <= 0 ? 0 : (double)(this.Value - this.Minimum) / range;
			Rectangle fill;
			if (this.orientation == Orientation.Vertical)
			{
				int height = (int)(bounds.Height * part);
				fill = new Rectangle(bounds.X, bounds.Bottom - height, bounds.Width, height);
			}
			else
			{
				int width = (int)(bounds.Width * part);
				fill = new Rectangle(this.RightToLeft == RightToLeft.Yes ? bounds.Right - width : bounds.X, bounds.Y, width, bounds.Height);
			}
			Region whole = g.Clip;
			if (this.style == ProgressBarStyle.Segmented || this.style == ProgressBarStyle.SegmentedPartial)
				fill = this.Segment(g, fill);
			if (fill.Width > 0 && fill.Height > 0)
			{
				Appearance look = this.FillAppearance;
				Color color = look.BackColor.IsEmpty ? SystemColors.Highlight : look.BackColor;
				if (look.ImageBackground != null)
				{
					// Tiled from a full-colour copy (libgdiplus tiles no indexed images).
					using (Bitmap tile = new Bitmap(look.ImageBackground))
					using (TextureBrush image = new TextureBrush(tile))
						g.FillRectangle(image, fill);
				}
				else if (look.BackGradientStyle != GradientStyle.None && look.BackGradientStyle != GradientStyle.Default && !look.BackColor2.IsEmpty)
				{
					bool vertical = look.BackGradientStyle == GradientStyle.Vertical;
					using (Brush gradient = new System.Drawing.Drawing2D.LinearGradientBrush(fill, color, look.BackColor2, vertical ? 90f : 0f))
						g.FillRectangle(gradient, fill);
				}
				else
				{
					using (Brush brush = new SolidBrush(color))
						g.FillRectangle(brush, fill);
				}
			}
			g.Clip = whole;
			if (!this.textVisible)
				return;
			TextFormatFlags flags = TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak;
			string label = this.LabelText;
			Region clip = g.Clip;
			g.ExcludeClip(fill);
			TextRenderer.DrawText(g, label, this.Font, bounds, this.ForeColor, flags);
			g.Clip = clip;
			g.IntersectClip(fill);
			TextRenderer.DrawText(g, label, this.Font, bounds, this.FillAppearance.ForeColor.IsEmpty ? SystemColors.HighlightText : this.FillAppearance.ForeColor, flags);
			g.Clip = clip;
		}

		/// <summary>Cuts the fill into blocks from the bar's start: clips the gaps out of g and, for Segmented, drops a last part block.</summary>
		private Rectangle Segment(Graphics g, Rectangle fill)
		{
			bool vertical = this.orientation == Orientation.Vertical;
			bool fromRight = !vertical && this.RightToLeft == RightToLeft.Yes;
			int size = Math.Max(4, (vertical ? fill.Width : fill.Height) * 2 / 3), gap = 2, step = size + gap;
			int length = vertical ? fill.Height : fill.Width;
			if (this.style == ProgressBarStyle.Segmented)
				length = Math.Max(0, (length + gap) / step * step - gap);
			if (vertical)
				fill = new Rectangle(fill.X, fill.Bottom - length, fill.Width, length);
			else
				fill = new Rectangle(fromRight ? fill.Right - length : fill.X, fill.Y, length, fill.Height);
			g.SetClip(fill, System.Drawing.Drawing2D.CombineMode.Intersect);
			for (int offset = size; offset < length; offset += step)
			{
				if (vertical)
					g.ExcludeClip(new Rectangle(fill.X, fill.Bottom - offset - gap, fill.Width, gap));
				else
					g.ExcludeClip(new Rectangle(fromRight ? fill.Right - offset - gap : fill.X + offset, fill.Y, gap, fill.Height));
			}
			return fill;
		}

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
