// Stand-in for the vendor control library (not its code): chart layers, by index or key.
using System.Collections.ObjectModel;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ChartLayerCollection : Collection<ChartLayerAppearance>
	{
		public void AddRange(ChartLayerAppearance[] items)
		{
			foreach (ChartLayerAppearance item in items)
				this.Add(item);
		}

		/// <summary>The item with the key, or null.</summary>
		public ChartLayerAppearance FromKey(string key)
		{
			foreach (ChartLayerAppearance item in this)
				if (item.Key == key)
					return item;
			return null;
		}
	}
}
