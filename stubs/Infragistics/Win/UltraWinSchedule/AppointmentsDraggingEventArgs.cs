// Stand-in for the vendor control library (not its code): the appointments being dragged and what the drag may do.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentsDraggingEventArgs : CancelEventArgs
	{
		public AppointmentsDraggingEventArgs(ReadOnlyAppointmentsCollection appointments, AppointmentDragPhase phase, bool hasCopies)
		{
			this.Appointments = appointments;
			this.Phase = phase;
			this.HasCopies = hasCopies;
			this.AllowOwnerChange = true;
		}

		public ReadOnlyAppointmentsCollection Appointments { get; private set; }
		public AppointmentDragPhase Phase { get; private set; }

		/// <summary>Whether the dragged appointments are copies (a copy drag).</summary>
		public bool HasCopies { get; private set; }

		public bool AllowCopy { get; set; }
		/// <summary>Whether the appointments may be dragged to another owner (true by default).</summary>
		public bool AllowOwnerChange { get; set; }
	}
}
