// Stand-in for the vendor control library (not its code): the scaling stops of a carousel path.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinCarousel
{
	public class PathScalingStopsCollection : Collection<PathScalingStop>
	{
	}
}
