// Stand-in for the vendor control library (not its code): a container the dock manager docks panes into; the higher PriorityLevel wins a docking request (the client area is 0).
namespace Infragistics.Win.UltraWinDock
{
	public interface IDockingArea
	{
		int PriorityLevel { get; }
	}
}
