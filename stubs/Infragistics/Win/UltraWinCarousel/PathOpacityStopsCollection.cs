// Stand-in for the vendor control library (not its code): the opacity stops of a carousel path.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinCarousel
{
	public class PathOpacityStopsCollection : ObservableCollection<PathOpacityStop>
	{
		/// <summary>Adds a stop at the percentage (0..1) along the path.</summary>
		public PathOpacityStop Add(float percentage, float opacity)
		{
			PathOpacityStop stop = new PathOpacityStop { Percentage = percentage, Opacity = opacity };
			this.Add(stop);
			return stop;
		}
	}
}
