// Stand-in for the vendor control library (not its code): the chart areas of a composite chart, by index or key.
using System.Collections.ObjectModel;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ChartAreaCollection : Collection<ChartArea>
	{
		/// <summary>The item with the key, or null.</summary>
		public ChartArea FromKey(string key)
		{
			foreach (ChartArea item in this)
				if (item.Key == key)
					return item;
			return null;
		}
	}
}
