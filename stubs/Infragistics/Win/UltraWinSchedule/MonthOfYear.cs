// Stand-in for the vendor control library (not its code): a month of every year (March of each year), which can be disabled.
namespace Infragistics.Win.UltraWinSchedule
{
	public class MonthOfYear
	{
		internal MonthOfYear(int number)
		{
			this.MonthNumber = number;
		}

		public int MonthNumber { get; private set; }
		public bool Enabled { get; set; } = true;
	}
}
