// Stand-in for the vendor control library (not its code): the key area of a printed Gantt view's legend.
namespace Infragistics.Win.UltraWinGanttView
{
	public class GanttViewLegendKeyAreaSettings
	{
		private Appearance appearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
