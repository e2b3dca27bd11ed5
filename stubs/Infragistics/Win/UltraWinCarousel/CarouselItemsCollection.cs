// Stand-in for the vendor control library (not its code): the items of a carousel.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinCarousel
{
	public class CarouselItemsCollection : Collection<CarouselItem>
	{
	}
}
