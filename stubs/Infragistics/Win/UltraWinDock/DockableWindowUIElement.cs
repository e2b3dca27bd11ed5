// Stand-in for the vendor control library (not its code): the element covering a dockable window (the top of its caption's elements).
namespace Infragistics.Win.UltraWinDock
{
	public class DockableWindowUIElement : ControlUIElementBase
	{
		public DockableWindowUIElement(DockableWindow window) : base(window, window, false)
		{
		}
	}
}
