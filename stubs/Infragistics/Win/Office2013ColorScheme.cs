// Stand-in for the vendor control library (not its code): the color schemes of the Office 2013 look.
namespace Infragistics.Win
{
	public enum Office2013ColorScheme
	{
		White,
		LightGray,
		DarkGray,
	}
}
