// Stand-in for the vendor control library (not its code): type converter for a series' data source property.
using System.ComponentModel;

namespace Infragistics.UltraChart.Resources.Editor
{
	public class SeriesDataSourceConverter : TypeConverter
	{
	}
}
