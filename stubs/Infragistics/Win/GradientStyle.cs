// Stand-in for the vendor control library (not its code): how a background gradient runs.
namespace Infragistics.Win
{
	public enum GradientStyle
	{
		Default,
		Vertical
	}
}
