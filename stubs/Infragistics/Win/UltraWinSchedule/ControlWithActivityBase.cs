// Stand-in for the vendor control library (not its code): the base of the schedule controls that show appointments and let the user drag and resize them.
namespace Infragistics.Win.UltraWinSchedule
{
	/// <summary>The drag and resize events are raised by the user's gestures on the appointments the control draws.</summary>
	public abstract class ControlWithActivityBase : UltraScheduleControlBase
	{
		public event AppointmentsDraggingHandler AppointmentsDragging;
		public event AppointmentsDragDropHandler AppointmentsDragDrop;
		public event AppointmentResizingHandler AppointmentResizing;
		public event AppointmentResizedHandler AppointmentResized;

		/// <summary>The owner whose appointments have the focus.</summary>
		public Owner ActiveOwner { get; set; }

		/// <summary>The owner whose part of the control is under the point (null in this base: the stand-in lays out no owners).</summary>
		public virtual Owner OwnerFromPoint(System.Drawing.Point point)
		{
			return null;
		}

		/// <summary>The date and time under the point (null in this base).</summary>
		public virtual System.DateTime? DateTimeFromPoint(System.Drawing.Point point)
		{
			return null;
		}

		protected virtual void OnAppointmentsDragging(AppointmentsDraggingEventArgs e)
		{
			if (this.AppointmentsDragging != null)
				this.AppointmentsDragging(this, e);
		}

		protected virtual void OnAppointmentsDragDrop(AppointmentsDragDropEventArgs e)
		{
			if (this.AppointmentsDragDrop != null)
				this.AppointmentsDragDrop(this, e);
		}

		protected virtual void OnAppointmentResizing(AppointmentResizingEventArgs e)
		{
			if (this.AppointmentResizing != null)
				this.AppointmentResizing(this, e);
		}

		protected virtual void OnAppointmentResized(AppointmentResizedEventArgs e)
		{
			if (this.AppointmentResized != null)
				this.AppointmentResized(this, e);
		}
	}
}
