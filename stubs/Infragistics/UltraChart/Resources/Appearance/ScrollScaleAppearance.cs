// Stand-in for the vendor control library (not its code): the scroll scale of a chart axis.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class ScrollScaleAppearance
	{
		public int Height { get; set; }
		public int Width { get; set; }
		public bool Visible { get; set; }
	}
}
