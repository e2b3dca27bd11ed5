// Stand-in for the vendor control library (not its code): a day of every year (14 March of each year), which can be disabled.
namespace Infragistics.Win.UltraWinSchedule
{
	public class DayOfYear
	{
		internal DayOfYear(int month, int day)
		{
			this.Month = month;
			this.Day = day;
		}

		public int Month { get; private set; }
		public int Day { get; private set; }
		public bool Enabled { get; set; } = true;
	}
}
