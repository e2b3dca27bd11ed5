// Stand-in for the vendor control library (not its code): the markers of a linear gauge scale.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class LinearGaugeMarkerCollection : Collection<LinearGaugeMarker>
	{
		/// <summary>Adds a new bar marker and returns it.</summary>
		public LinearGaugeBarMarker AddBarMarker()
		{
			LinearGaugeBarMarker marker = new LinearGaugeBarMarker();
			this.Add(marker);
			return marker;
		}
	}
}
