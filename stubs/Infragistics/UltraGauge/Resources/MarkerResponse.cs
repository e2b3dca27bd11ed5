// Stand-in for the vendor control library (not its code): how a gauge marker moves towards a new value (kept as set).
using System;

namespace Infragistics.UltraGauge.Resources
{
	public class MarkerResponse
	{
		public bool Enabled { get; set; }
		public TimeSpan RefreshRate { get; set; }
		public TimeSpan ResponseTime { get; set; }
		public double StaticGain { get; set; }
	}
}
