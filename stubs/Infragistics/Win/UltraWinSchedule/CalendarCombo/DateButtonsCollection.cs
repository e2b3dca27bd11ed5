// Stand-in for the vendor control library (not its code): the date buttons of a calendar combo.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule.CalendarCombo
{
	public class DateButtonsCollection : Collection<DateButton>
	{
	}
}
