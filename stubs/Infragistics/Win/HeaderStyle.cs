// Stand-in for the vendor control library (not its code): the look of column headers.
namespace Infragistics.Win
{
	public enum HeaderStyle
	{
		Default,
		Standard,
		WindowsXPCommand,
		XPThemed,
		Windows7,
	}
}
