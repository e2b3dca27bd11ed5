// Stand-in for the vendor control library (not its code): the color schemes of the Office 2010 look.
namespace Infragistics.Win
{
	public enum Office2010ColorScheme
	{
		Blue,
		Silver,
		Black,
	}
}
