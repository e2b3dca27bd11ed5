// Stand-in for the vendor control library (not its code): a year of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Year
	{
		internal Year(int yearNumber)
		{
			this.YearNumber = yearNumber;
		}

		public int YearNumber { get; private set; }
		public bool Enabled { get; set; } = true;
	}
}
