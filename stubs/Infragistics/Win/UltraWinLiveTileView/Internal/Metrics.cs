// Stand-in for the vendor control library (not its code): the tile view's internal layout metrics.
using System.Drawing;

namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
	internal class Metrics
	{
		internal Size MeasureString(Graphics graphics, string text, Font font, int? constrainingWidth, int? maxLines)
		{
			SizeF size = constrainingWidth.HasValue
				? graphics.MeasureString(text, font, constrainingWidth.Value)
				: graphics.MeasureString(text, font);
			return Size.Ceiling(size);
		}
	}
}
