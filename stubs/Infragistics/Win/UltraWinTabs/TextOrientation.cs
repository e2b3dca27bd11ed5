// Stand-in for the vendor control library (not its code): how tab captions are written.
namespace Infragistics.Win.UltraWinTabs
{
	public enum TextOrientation
	{
		Horizontal,
		HorizontalWithFlow,
	}
}
