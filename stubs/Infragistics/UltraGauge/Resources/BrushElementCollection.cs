// Stand-in for the vendor control library (not its code): the fills of a gauge part.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class BrushElementCollection : Collection<BrushElement>
	{
		public void AddRange(BrushElement[] elements)
		{
			foreach (BrushElement element in elements)
				this.Add(element);
		}
	}
}
