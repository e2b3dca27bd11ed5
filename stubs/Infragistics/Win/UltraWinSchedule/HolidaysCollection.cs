// Stand-in for the vendor control library (not its code): the holidays of a calendar; the calendar redraws its views on each change.
namespace Infragistics.Win.UltraWinSchedule
{
	public class HolidaysCollection : System.Collections.ObjectModel.ObservableCollection<Holiday>
	{
		public Holiday Add(System.DateTime date, string name)
		{
			Holiday holiday = new Holiday(date, name);
			this.Add(holiday);
			return holiday;
		}
	}
}
