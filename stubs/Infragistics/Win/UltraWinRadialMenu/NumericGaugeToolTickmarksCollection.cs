// Stand-in for the vendor control library (not its code): the tick marks of a numeric gauge tool, in order.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinRadialMenu
{
	public class NumericGaugeToolTickmarksCollection : Collection<NumericGaugeToolTickmark>
	{
	}
}
