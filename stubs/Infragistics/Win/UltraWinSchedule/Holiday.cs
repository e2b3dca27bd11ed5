// Stand-in for the vendor control library (not its code): a named holiday on one date.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Holiday
	{
		public Holiday(System.DateTime date, string name)
		{
			this.StartDate = date;
			this.EndDate = date;
			this.Name = name;
		}

		public System.DateTime StartDate { get; set; }
		public System.DateTime EndDate { get; set; }
		public string Name { get; set; }

		private Appearance appearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
