// Stand-in for the vendor control library (not its code): the legend printed with a Gantt view.
namespace Infragistics.Win.UltraWinGanttView
{
	public class GanttViewLegendSettings
	{
		private Appearance appearance;

		public ShowLegend ShowLegend { get; set; }

		/// <summary>The width of the details area (in inches).</summary>
		public int DetailsAreaWidth { get; set; }

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public GanttViewLegendDetailsAreaSettings DetailsAreaSettings { get; } = new GanttViewLegendDetailsAreaSettings();
		public GanttViewLegendKeyAreaSettings KeyAreaSettings { get; } = new GanttViewLegendKeyAreaSettings();
	}
}
