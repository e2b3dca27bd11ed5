// Stand-in for the vendor control library (not its code): the color schemes of the Office 2007 look.
namespace Infragistics.Win
{
	public enum Office2007ColorScheme
	{
		Blue,
		Black,
		Silver,
	}
}
