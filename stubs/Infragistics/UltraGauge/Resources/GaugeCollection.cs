// Stand-in for the vendor control library (not its code): the gauges of a gauge control.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class GaugeCollection : Collection<Gauge>
	{
		public void AddRange(Gauge[] gauges)
		{
			foreach (Gauge gauge in gauges)
				this.Add(gauge);
		}

		/// <summary>Adds a new linear gauge and returns it.</summary>
		public LinearGauge AddLinearGauge()
		{
			LinearGauge gauge = new LinearGauge();
			this.Add(gauge);
			return gauge;
		}

		/// <summary>Adds a new radial gauge and returns it.</summary>
		public RadialGauge AddRadialGauge()
		{
			RadialGauge gauge = new RadialGauge();
			this.Add(gauge);
			return gauge;
		}
	}
}
