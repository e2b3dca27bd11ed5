// Stand-in for the vendor control library (not its code): the line appearances of a line chart.
using System.Collections.ObjectModel;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class LineAppearanceCollection : Collection<LineAppearance>
	{
	}
}
