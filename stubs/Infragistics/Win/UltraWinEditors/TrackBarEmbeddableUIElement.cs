// Stand-in for the vendor control library (not its code): a track bar's main element, mapping points of its track to values.
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinEditors
{
	public class TrackBarEmbeddableUIElement : UIElement
	{
		private readonly UltraTrackBar trackBar;

		public TrackBarEmbeddableUIElement(UIElement parent, UltraTrackBar trackBar)
			: base(parent)
		{
			this.trackBar = trackBar;
		}

		/// <summary>The area of the track that values map onto (the track bar's client area).</summary>
		public Rectangle EffectiveTrackArea
		{
			get { return this.trackBar.ClientRectangle; }
		}

		/// <summary>The value at the point, mapped linearly along the track (vertical bars run bottom to top).</summary>
		public int GetValueFromPoint(Point point)
		{
			Rectangle area = this.EffectiveTrackArea;
			double fraction = this.trackBar.Orientation == System.Windows.Forms.Orientation.Horizontal
				? (point.X - area.Left) / (double)Math.Max(1, area.Width - 1)
				: (area.Bottom - 1 - point.Y) / (double)Math.Max(1, area.Height - 1);
			fraction = Math.Max(0, Math.Min(1, fraction));
			return this.trackBar.MinValue + (int)Math.Round(fraction * (this.trackBar.MaxValue - this.trackBar.MinValue));
		}
	}
}
