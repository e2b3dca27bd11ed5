// Stand-in for the vendor control library (not its code): a day number of every month (the 5th of each month), which can be disabled.
namespace Infragistics.Win.UltraWinSchedule
{
	public class DayOfMonth
	{
		internal DayOfMonth(int number)
		{
			this.DayNumber = number;
		}

		public int DayNumber { get; private set; }
		public bool Enabled { get; set; } = true;
	}
}
