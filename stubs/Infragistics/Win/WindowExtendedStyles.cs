// Stand-in for the vendor control library (not its code): extended window styles (Win32 WS_EX_ values).
namespace Infragistics.Win
{
	internal enum WindowExtendedStyles
	{
		WS_EX_TOPMOST = 0x00000008,
	}
}
