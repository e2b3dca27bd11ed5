// Stand-in for the vendor control library (not its code): the legends of a composite chart.
using System.Collections.ObjectModel;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class CompositeLegendCollection : Collection<CompositeLegend>
	{
	}
}
