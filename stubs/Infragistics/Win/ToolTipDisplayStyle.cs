// Stand-in for the vendor control library (not its code): the look of tool tips.
namespace Infragistics.Win
{
	public enum ToolTipDisplayStyle
	{
		Default,
		Standard,
		BalloonTip,
		Office2007,
		WindowsVista,
		BalloonTipWithImage,
	}
}
