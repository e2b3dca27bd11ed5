// Stand-in for the vendor control library (not its code): the axes of a composite chart area, by index or key.
using System.Collections.ObjectModel;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class AxisCollection : Collection<AxisItem>
	{
		/// <summary>The item with the key, or null.</summary>
		public AxisItem FromKey(string key)
		{
			foreach (AxisItem item in this)
				if (item.Key == key)
					return item;
			return null;
		}
	}
}
