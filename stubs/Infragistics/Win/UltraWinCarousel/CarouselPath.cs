// Stand-in for the vendor control library (not its code): the path a carousel's items follow, with its opacity and scaling stops.
namespace Infragistics.Win.UltraWinCarousel
{
	public class CarouselPath
	{
		private readonly PathOpacityStopsCollection opacityStops = new PathOpacityStopsCollection();
		private readonly PathScalingStopsCollection scalingStops = new PathScalingStopsCollection();

		public PathOpacityStopsCollection OpacityStops
		{
			get { return this.opacityStops; }
		}

		public PathScalingStopsCollection ScalingStops
		{
			get { return this.scalingStops; }
		}
	}
}
