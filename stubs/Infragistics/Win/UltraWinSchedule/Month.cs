// Stand-in for the vendor control library (not its code): a month of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Month
	{
		internal Month(int yearNumber, int monthNumber)
		{
			this.Year = new Year(yearNumber);
			this.MonthNumber = monthNumber;
		}

		public int MonthNumber { get; private set; }
		public Year Year { get; private set; }
		public bool Enabled { get; set; } = true;
	}
}
