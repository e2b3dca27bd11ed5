// Stand-in for the vendor control library (not its code): how a key state panel shows its key.
namespace Infragistics.Win.UltraWinStatusBar
{
	public enum KeyStateDisplayStyle
	{
		Default,
		None,
		Text,
		Image,
		TextOnly,
		OnOff
	}
}
