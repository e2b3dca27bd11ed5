// Stand-in for the vendor control library (not its code): how a context menu is drawn.
namespace Infragistics.Win.IGControls
{
	public enum MenuStyle
	{
		Default,
		Office2007,
		Office2003
	}
}
