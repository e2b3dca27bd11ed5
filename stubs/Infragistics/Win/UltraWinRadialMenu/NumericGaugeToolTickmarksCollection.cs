// Stand-in for the vendor control library (not its code): the tick marks of a numeric gauge tool, in order.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinRadialMenu
{
	public class NumericGaugeToolTickmarksCollection : Collection<NumericGaugeToolTickmark>
	{
		/// <summary>Adds a tick mark at the value and returns it.</summary>
		public NumericGaugeToolTickmark Add(int value)
		{
			NumericGaugeToolTickmark tickmark = new NumericGaugeToolTickmark(value);
			this.Add(tickmark);
			return tickmark;
		}
	}
}
