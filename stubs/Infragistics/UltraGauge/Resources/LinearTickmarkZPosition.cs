// Stand-in for the vendor control library (not its code): whether tick marks and labels lie above or below the markers.
namespace Infragistics.UltraGauge.Resources
{
	public enum LinearTickmarkZPosition
	{
		AboveMarkers,
		BelowMarkers
	}
}
