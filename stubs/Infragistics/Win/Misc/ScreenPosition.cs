// Stand-in for the vendor control library (not its code): where a desktop alert window opens.
namespace Infragistics.Win.Misc
{
	public enum ScreenPosition
	{
		Default,
		Manual,
		TopLeft,
		TopRight,
		BottomLeft,
		BottomRight,
		Center,
	}
}
