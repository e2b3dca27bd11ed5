// Stand-in for the vendor control library (not its code): the opacity stops of a carousel path.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinCarousel
{
	public class PathOpacityStopsCollection : Collection<PathOpacityStop>
	{
	}
}
