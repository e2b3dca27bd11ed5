// Stand-in for the vendor control library (not its code): the appointments of a calendar.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentsCollection : Collection<Appointment>
	{
		private readonly UltraCalendarInfo calendarInfo;

		internal AppointmentsCollection(UltraCalendarInfo calendarInfo)
		{
			this.calendarInfo = calendarInfo;
		}

		protected override void InsertItem(int index, Appointment item)
		{
			item.CalendarInfo = this.calendarInfo;
			base.InsertItem(index, item);
		}
	}
}
