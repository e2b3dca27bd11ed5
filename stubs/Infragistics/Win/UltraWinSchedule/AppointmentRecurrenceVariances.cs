// Stand-in for the vendor control library (not its code): the occurrences of a recurring appointment that were changed on their own.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentRecurrenceVariances : Collection<Appointment>
	{
	}
}
