// Stand-in for the vendor control library (not its code): the fills of a gauge part.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class BrushElementCollection : Collection<BrushElement>
	{
	}
}
