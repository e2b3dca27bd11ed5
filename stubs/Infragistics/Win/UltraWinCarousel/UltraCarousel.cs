// Stand-in for the vendor control library (not its code): a control that shows its items along a path.
using System.Windows.Forms;
using Infragistics.Win.UltraWinCarousel.Internal;

namespace Infragistics.Win.UltraWinCarousel
{
	public class UltraCarousel : Control
	{
		private readonly Metrics metrics = new Metrics();

		public Metrics Metrics
		{
			get { return this.metrics; }
		}

		public CarouselPath Path { get; set; } = new CarouselPath();
	}
}
