// Stand-in for the vendor control library (not its code): the look of one week.
namespace Infragistics.Win.UltraWinSchedule
{
	public class WeekLook
	{
		private Appearance dayAppearance;

		public Appearance DayAppearance
		{
			get { return this.dayAppearance ?? (this.dayAppearance = new Appearance()); }
			set { this.dayAppearance = value; }
		}

		private Appearance headerAppearance;

		public Appearance HeaderAppearance
		{
			get { return this.headerAppearance ?? (this.headerAppearance = new Appearance()); }
			set { this.headerAppearance = value; }
		}
	}
}
