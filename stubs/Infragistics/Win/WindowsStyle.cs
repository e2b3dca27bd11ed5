// Stand-in for the vendor control library (not its code): window long indexes (Win32 GWL_ values).
namespace Infragistics.Win
{
	internal enum WindowsStyle
	{
		GWL_EXSTYLE = -20,
	}
}
