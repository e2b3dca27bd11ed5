// Stand-in for the vendor control library (not its code): a control that shows gauges.
using System.Windows.Forms;
using Infragistics.UltraGauge.Resources;

namespace Infragistics.Win.UltraWinGauge
{
	public class UltraGauge : Control
	{
		public UltraGauge()
		{
			this.SetStyle(ControlStyles.SupportsTransparentBackColor, true);
		}

		public GaugeCollection Gauges { get; } = new GaugeCollection();
	}
}
