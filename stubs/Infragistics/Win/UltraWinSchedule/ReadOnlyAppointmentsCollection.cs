// Stand-in for the vendor control library (not its code): a read-only list of appointments.
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class ReadOnlyAppointmentsCollection : ReadOnlyCollection<Appointment>
	{
		public ReadOnlyAppointmentsCollection(IList<Appointment> appointments) : base(appointments)
		{
		}
	}
}
