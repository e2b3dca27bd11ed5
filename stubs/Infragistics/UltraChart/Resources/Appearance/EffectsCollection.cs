// Stand-in for the vendor control library (not its code): the effects of a chart.
using System.Collections.ObjectModel;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class EffectsCollection : Collection<GradientEffect>
	{
	}
}
