// Stand-in for the vendor control library (not its code): the settings of a carousel item.
namespace Infragistics.Win.UltraWinCarousel
{
	public class CarouselItemSettings
	{
		public Appearance Appearance { get; set; } = new Appearance();
	}
}
