// Stand-in for the vendor control library (not its code): type converter for the objects of chart collections.
using System.ComponentModel;

namespace Infragistics.UltraChart.Resources.Editor
{
	public class ChartCollectionObjectConverter : ExpandableObjectConverter
	{
	}
}
