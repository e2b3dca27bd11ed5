// Stand-in for the vendor control library (not its code): the 3D view of a chart.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class View3DAppearance
	{
		public float Perspective { get; set; }
		public float Scale { get; set; }
		public float XRotation { get; set; }
		public float YRotation { get; set; }
		public float ZRotation { get; set; }
	}
}
