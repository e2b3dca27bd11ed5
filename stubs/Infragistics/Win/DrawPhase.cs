// Stand-in for the vendor control library (not its code): the drawing phases a draw filter can take over (flags).
namespace Infragistics.Win
{
	[System.Flags]
	public enum DrawPhase
	{
		None = 0,
		BeforeDrawElement = 1,
		BeforeDrawBackColor = 2,
		BeforeDrawImageBackground = 4,
		BeforeDrawImage = 8,
		BeforeDrawFocus = 16,
		AfterDrawFocus = 32,
		AfterDrawElement = 64,
		BeforeDrawForeground = 128
	}
}
