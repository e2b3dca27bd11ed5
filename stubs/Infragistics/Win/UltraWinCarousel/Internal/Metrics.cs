// Stand-in for the vendor control library (not its code): the carousel's layout figures.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinCarousel.Internal
{
	public class Metrics
	{
		/// <summary>The space kept free around the path.</summary>
		public Padding PathMarginResolved { get; set; }

		/// <summary>How many positions the visible part of the path is divided into.</summary>
		public int VisibleRangeLength { get; set; }
	}
}
