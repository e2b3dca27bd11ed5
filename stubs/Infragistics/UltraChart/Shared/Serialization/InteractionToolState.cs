// Stand-in for the vendor control library (not its code): whether a chart interaction tool is between its Start and Stop.
namespace Infragistics.UltraChart.Shared.Serialization
{
	public enum InteractionToolState
	{
		Idle,
		Active
	}
}
