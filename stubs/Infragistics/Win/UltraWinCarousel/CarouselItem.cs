// Stand-in for the vendor control library (not its code): an item shown along a carousel's path.
namespace Infragistics.Win.UltraWinCarousel
{
	public class CarouselItem
	{
		public CarouselItem()
		{
		}

		public CarouselItem(string key)
		{
			this.Key = key;
		}

		public string Key { get; set; }
		public CarouselItemSettings Settings { get; } = new CarouselItemSettings();
	}
}
