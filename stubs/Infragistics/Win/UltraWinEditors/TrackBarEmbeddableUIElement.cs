// Stand-in for the vendor control library (not its code): a track bar's main element, mapping points of its track to values.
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

		/// <summary>The area of the track that values map onto (the track as the track bar draws it).</summary>
		public Rectangle EffectiveTrackArea
		{
			get { return this.trackBar.TrackRect; }
		}

		/// <summary>The value at the point, as the track bar maps it (vertical bars run bottom to top).</summary>
		public int GetValueFromPoint(Point point)
		{
			return this.trackBar.ValueAtPoint(point);
		}
	}
}
