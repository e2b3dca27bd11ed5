// Stand-in for the vendor control library (not its code): base of the rules an axis tries when its labels do not fit.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public abstract class AxisLabelLayoutBehavior
	{
		public bool EnableRollback { get; set; }
	}
}
