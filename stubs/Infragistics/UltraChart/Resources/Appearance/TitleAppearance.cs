// Stand-in for the vendor control library (not its code): a title of a chart.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class TitleAppearance
	{
		public string Text { get; set; }
		public bool Visible { get; set; } = true;
		public System.Drawing.StringAlignment HorizontalAlign { get; set; }
		public System.Drawing.Font Font { get; set; }
		public System.Drawing.Color FontColor { get; set; }
	}
}
