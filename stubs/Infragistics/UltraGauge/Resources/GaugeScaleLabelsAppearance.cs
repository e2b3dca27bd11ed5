// Stand-in for the vendor control library (not its code): the base of how the labels of a gauge scale look (where they start and end).
namespace Infragistics.UltraGauge.Resources
{
	public abstract class GaugeScaleLabelsAppearance : LabelAppearance
	{
		public double PreTerminal { get; set; }
		public double PostInitial { get; set; }
	}
}
