// Stand-in for the vendor control library (not its code): the look of a month of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public class MonthLook
	{
		private Appearance appearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
