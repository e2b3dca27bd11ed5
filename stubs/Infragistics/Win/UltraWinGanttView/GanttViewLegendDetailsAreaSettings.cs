// Stand-in for the vendor control library (not its code): the details area of a printed Gantt view's legend (its texts may hold print tokens).
namespace Infragistics.Win.UltraWinGanttView
{
	public class GanttViewLegendDetailsAreaSettings
	{
		private Appearance appearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public string TextCenter { get; set; }
		public string TextRight { get; set; }
	}
}
