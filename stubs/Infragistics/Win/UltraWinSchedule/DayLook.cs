// Stand-in for the vendor control library (not its code): the look of one date.
namespace Infragistics.Win.UltraWinSchedule
{
	public class DayLook
	{
		private AppearanceBase appearance;

		public AppearanceBase Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		private Appearance headerAppearance;

		public Appearance HeaderAppearance
		{
			get { return this.headerAppearance ?? (this.headerAppearance = new Appearance()); }
			set { this.headerAppearance = value; }
		}
	}
}
