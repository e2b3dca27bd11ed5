// Stand-in for the vendor control library (not its code): a month a multi-month calendar shows.
namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti
{
	public class VisibleMonth
	{
		internal VisibleMonth(Month month)
		{
			this.Month = month;
		}

		public Month Month { get; private set; }
	}
}
