using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;

namespace Infragistics.Samples.DrawFilters
{
	/// <summary>
	/// Draw filter that scrolls a label's text like a marquee: while scrolling, a timer moves the text
	/// one step every PauseTime milliseconds, and the label's text element is drawn at that offset,
	/// wrapping round when the text has left the label.
	/// </summary>
	public class ScrollingMarqueeLabelDrawFilter : IUIElementDrawFilter, IDisposable
	{
		private const int Step = 2;

		private readonly UltraLabel label;
		private readonly Timer timer = new Timer();
		private int offset;

		public ScrollingMarqueeLabelDrawFilter(UltraLabel label)
		{
			this.label = label;
			this.timer.Tick += this.OnTimerTick;
			this.PauseTime = 100;
		}

		/// <summary>True moves the text to the left, false to the right.</summary>
		public bool ScrollLeft { get; set; }

		/// <summary>The milliseconds between two steps (at least 1).</summary>
		public int PauseTime
		{
			get { return this.timer.Interval; }
			set { this.timer.Interval = Math.Max(1, value); }
		}

		/// <summary>How far the text is moved from its place, in pixels.</summary>
		public int Offset
		{
			get { return this.offset; }
		}

		public bool IsScrolling
		{
			get { return this.timer.Enabled; }
		}

		public void StartScrolling()
		{
			this.timer.Start();
		}

		public void StopScrolling()
		{
			this.timer.Stop();
			this.offset = 0;
			this.label.Invalidate();
		}

		/// <summary>Moves the text one step and, once it has left the label, brings it in from the other side.</summary>
		public void Advance()
		{
			int width = Math.Max(1, this.label.Width);
			this.offset += this.ScrollLeft ? -Step : Step;
			if (this.offset <= -width)
				this.offset = width;
			else if (this.offset >= width)
				this.offset = -width;
			this.label.Invalidate();
		}

		private void OnTimerTick(object sender, EventArgs e)
		{
			this.Advance();
		}

		/// <summary>Only the label's text is drawn by the filter.</summary>
		public DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams)
		{
			return drawParams.Element is TextUIElement ? DrawPhase.BeforeDrawForeground : DrawPhase.None;
		}

		/// <summary>Draws the text moved by the offset, clipped to the element.</summary>
		public bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
		{
			Rectangle rect = drawParams.Element.Rect;
			Rectangle moved = new Rectangle(rect.X + this.offset, rect.Y, rect.Width, rect.Height);
			Region clip = drawParams.Graphics.Clip;
			drawParams.Graphics.SetClip(rect);
			TextRenderer.DrawText(drawParams.Graphics, this.label.Text, this.label.Font, moved, this.label.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
			drawParams.Graphics.Clip = clip;
			return true;
		}

		public void Dispose()
		{
			this.timer.Dispose();
		}
	}
}
