// Stand-in for the vendor control library (not its code): the settings of a 3D spline chart.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class SplineChart3DAppearance
	{
	}
}
