// Stand-in for the vendor control library (not its code): the base of the gauge parts kept in keyed collections.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class GaugeCollectionObject : GaugeComponent
	{
		public string Key { get; set; }
	}
}
