// Stand-in for the vendor control library (not its code): the columns a day view has in view (none in the stand-in, which lays out no columns).
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class InViewColumnsCollection : Collection<object>
	{
	}
}
