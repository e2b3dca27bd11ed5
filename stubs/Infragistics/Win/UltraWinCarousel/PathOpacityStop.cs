// Stand-in for the vendor control library (not its code): the item opacity (0..1) at a percentage (0..1) along the path.
namespace Infragistics.Win.UltraWinCarousel
{
	public class PathOpacityStop
	{
		public float Percentage { get; set; }
		public float Opacity { get; set; }
	}
}
