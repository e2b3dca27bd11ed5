// Stand-in for the vendor control library (not its code): the additional intervals of a timeline view.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DateTimeIntervalsCollection : Collection<DateTimeInterval>
	{
	}
}
