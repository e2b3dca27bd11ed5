// Stand-in for the vendor control library (not its code): the scaling stops of a carousel path.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinCarousel
{
	public class PathScalingStopsCollection : ObservableCollection<PathScalingStop>
	{
		/// <summary>Adds a stop at the percentage (0..1) along the path.</summary>
		public PathScalingStop Add(float percentage, float scaling)
		{
			PathScalingStop stop = new PathScalingStop { Percentage = percentage, Scaling = scaling };
			this.Add(stop);
			return stop;
		}
	}
}
