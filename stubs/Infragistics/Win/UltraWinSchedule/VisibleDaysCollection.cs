// Stand-in for the vendor control library (not its code): the days a day view shows, or those of them selected.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class VisibleDaysCollection : Collection<VisibleDay>
	{
	}
}
