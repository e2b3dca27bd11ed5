// Stand-in for the vendor control library (not its code): the buttons one desktop alert window shows.
using System.Collections.ObjectModel;

namespace Infragistics.Win.Misc
{
	public class DesktopAlertVisibleButtonsCollection : Collection<UltraDesktopAlertButton>
	{
	}
}
