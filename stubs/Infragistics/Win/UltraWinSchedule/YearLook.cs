// Stand-in for the vendor control library (not its code): the look of a year of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public class YearLook
	{
		private Appearance appearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
