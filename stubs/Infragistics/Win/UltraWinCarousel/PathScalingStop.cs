// Stand-in for the vendor control library (not its code): the item scaling at a percentage (0..1) along the path.
namespace Infragistics.Win.UltraWinCarousel
{
	public class PathScalingStop
	{
		public float Percentage { get; set; }
		public float Scaling { get; set; }
	}
}
