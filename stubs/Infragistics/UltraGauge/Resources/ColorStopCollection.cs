// Stand-in for the vendor control library (not its code): the color stops of a gradient.
using System.Collections.ObjectModel;

namespace Infragistics.UltraGauge.Resources
{
	public class ColorStopCollection : Collection<ColorStop>
	{
	}
}
