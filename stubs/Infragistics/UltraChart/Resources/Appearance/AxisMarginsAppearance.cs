// Stand-in for the vendor control library (not its code): the space left at the near and far ends of a chart axis.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AxisMarginsAppearance
	{
		public AxisMarginAppearance Near { get; } = new AxisMarginAppearance();
		public AxisMarginAppearance Far { get; } = new AxisMarginAppearance();
	}
}
