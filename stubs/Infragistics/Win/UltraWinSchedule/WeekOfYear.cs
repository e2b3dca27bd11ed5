// Stand-in for the vendor control library (not its code): a week number of every year, which can be disabled.
namespace Infragistics.Win.UltraWinSchedule
{
	public class WeekOfYear
	{
		internal WeekOfYear(int number)
		{
			this.WeekNumber = number;
		}

		public int WeekNumber { get; private set; }
		public bool Enabled { get; set; } = true;
	}
}
