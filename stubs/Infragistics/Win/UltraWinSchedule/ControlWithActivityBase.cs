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

		private Owner activeOwner;

		/// <summary>The owner whose appointments have the focus; a change redraws the control.</summary>
		public Owner ActiveOwner
		{
			get { return this.activeOwner; }
			set { this.activeOwner = value; this.CalendarInfo.LastActiveOwner = value; this.Invalidate(); }
		}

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

		/// <summary>The date and time a drag at the point goes to (DateTimeFromPoint's).</summary>
		protected virtual System.DateTime? DragTimeFromPoint(System.Drawing.Point point)
		{
			return this.DateTimeFromPoint(point);
		}

		/// <summary>The appointment drawn at the point (null in this base); atEndEdge tells the point is on its end edge, where a drag resizes it.</summary>
		protected virtual Appointment AppointmentFromPoint(System.Drawing.Point point, out bool atEndEdge)
		{
			atEndEdge = false;
			return null;
		}

		/// <summary>Whether a press on an appointment started a drag or resize gesture (the mouse is then the gesture's).</summary>
		protected bool InAppointmentGesture
		{
			get { return this.gestureAppointment != null; }
		}

		private Appointment gestureAppointment;
		private bool gestureResize, gestureStarted, gestureCopy, gestureVariance;
		private System.Drawing.Point gesturePoint;
		private System.DateTime gestureStart, gestureEnd;
		private string gestureOwnerKey;
		private AppointmentsDraggingEventArgs lastDrag;

		/// <summary>A left press on an appointment takes the focus, selects it (Ctrl adds it) and may begin a drag, or on its end edge a resize.</summary>
		protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseDown(e);
			bool atEndEdge = false;
			Appointment appointment = e.Button == System.Windows.Forms.MouseButtons.Left ? this.AppointmentFromPoint(e.Location, out atEndEdge) : null;
			if (appointment == null)
				return;
			this.Focus();
			SelectedAppointmentsCollection selected = this.CalendarInfo.SelectedAppointments;
			if ((System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Control) == 0 && !selected.Contains(appointment))
				selected.Clear();
			selected.Add(appointment);
			// A locked appointment is selected but can't be moved or resized.
			this.gestureAppointment = appointment.Locked ? null : appointment;
			this.gestureResize = atEndEdge;
			this.gestureStarted = this.gestureVariance = false;
			this.gesturePoint = e.Location;
			this.gestureStart = appointment.StartDateTime;
			this.gestureEnd = appointment.EndDateTime;
			this.gestureOwnerKey = appointment.OwnerKey;
			this.Invalidate();
		}

		/// <summary>Past the drag size the gesture begins (Beginning); each move to another time (or owner) raises Moving and,
		/// unless cancelled, moves the appointment (or its end) there. A cancelled Beginning ends the gesture.</summary>
		protected override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseMove(e);
			Appointment appointment = this.gestureAppointment;
			if (appointment == null || e.Button != System.Windows.Forms.MouseButtons.Left)
				return;
			if (!this.gestureStarted)
			{
				System.Drawing.Size drag = System.Windows.Forms.SystemInformation.DragSize;
				if (System.Math.Abs(e.X - this.gesturePoint.X) <= drag.Width / 2 && System.Math.Abs(e.Y - this.gesturePoint.Y) <= drag.Height / 2)
					return;
				this.gestureStarted = true;
				if (!this.RaiseGesture(AppointmentDragPhase.Beginning))
				{
					this.gestureAppointment = null;
					return;
				}
			}
			System.DateTime? from = this.DragTimeFromPoint(this.gesturePoint), to = this.DragTimeFromPoint(e.Location);
			if (from == null || to == null)
				return;
			// An all-day event moves by whole days.
			System.TimeSpan delta = appointment.AllDayEvent ? to.Value.Date - from.Value.Date : to.Value - from.Value;
			Owner owner = this.gestureResize || this.lastDrag == null || !this.lastDrag.AllowOwnerChange ? null : this.OwnerFromPoint(e.Location);
			string ownerKey = owner == null ? this.gestureOwnerKey : owner.Key;
			System.DateTime start = this.gestureResize ? this.gestureStart : this.gestureStart + delta;
			System.DateTime end = this.gestureEnd + delta;
			if (this.gestureResize && end <= start)
				return;
			if (start == appointment.StartDateTime && end == appointment.EndDateTime && ownerKey == appointment.OwnerKey)
				return;
			if (!this.RaiseGesture(AppointmentDragPhase.Moving))
				return;
			// A moved or resized occurrence becomes a changed occurrence (a variance) of its series, so it keeps its times.
			Appointment root = appointment.RecurringAppointmentRoot;
			if (root != null && root.Recurrence != null && !root.Recurrence.Variances.Contains(appointment))
			{
				root.Recurrence.Variances.Add(appointment);
				this.gestureVariance = true;
			}
			appointment.StartDateTime = start;
			appointment.EndDateTime = end;
			appointment.OwnerKey = ownerKey;
			this.Invalidate();
		}

		/// <summary>The release ends the gesture (Ending): cancelled, the appointment goes back; else a drag raises
		/// AppointmentsDragDrop (a copy drag leaves the original and adds the copy) and a resize AppointmentResized.</summary>
		protected override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseUp(e);
			Appointment appointment = this.gestureAppointment;
			this.gestureAppointment = null;
			if (appointment == null || !this.gestureStarted)
				return;
			System.DateTime start = appointment.StartDateTime, end = appointment.EndDateTime;
			string ownerKey = appointment.OwnerKey;
			bool done = this.RaiseGesture(AppointmentDragPhase.Ending);
			if (!done || this.gestureCopy)
				this.PutBack(appointment);
			if (done && this.gestureCopy)
			{
				Appointment copy = new Appointment(start, end) { Subject = appointment.Subject, Description = appointment.Description, Location = appointment.Location, AllDayEvent = appointment.AllDayEvent, OwnerKey = ownerKey };
				this.CalendarInfo.Appointments.Add(copy);
				appointment = copy;
			}
			if (done && !this.gestureResize)
			{
				AppointmentsDragDropEventArgs drop = new AppointmentsDragDropEventArgs(new ReadOnlyAppointmentsCollection(new Appointment[] { appointment }));
				this.OnAppointmentsDragDrop(drop);
				if (drop.ClearSelectedAppointments)
					this.CalendarInfo.SelectedAppointments.Clear();
			}
			else if (done)
			{
				AppointmentResizedEventArgs resized = new AppointmentResizedEventArgs(appointment);
				this.OnAppointmentResized(resized);
				if (resized.EnterEditMode)
					this.EditSubject(appointment);
			}
			this.Invalidate();
		}

		/// <summary>Puts the gesture's appointment back where the gesture found it.</summary>
		private void PutBack(Appointment appointment)
		{
			appointment.StartDateTime = this.gestureStart;
			appointment.EndDateTime = this.gestureEnd;
			appointment.OwnerKey = this.gestureOwnerKey;
			if (this.gestureVariance)
				appointment.RecurringAppointmentRoot.Recurrence.Variances.Remove(appointment);
		}

		/// <summary>Escape reaches the control during a drag or resize.</summary>
		protected override bool IsInputKey(System.Windows.Forms.Keys keyData)
		{
			return (keyData == System.Windows.Forms.Keys.Escape && this.gestureAppointment != null) || base.IsInputKey(keyData);
		}

		/// <summary>Escape during a drag or resize cancels it (the appointment goes back). Delete removes the selected appointments from the
		/// calendar; for an occurrence the user chooses between the series and the occurrence alone (which is then removed from its series).</summary>
		protected override void OnKeyDown(System.Windows.Forms.KeyEventArgs e)
		{
			base.OnKeyDown(e);
			if (!e.Handled && e.KeyCode == System.Windows.Forms.Keys.Escape && this.gestureAppointment != null)
			{
				if (this.gestureStarted)
					this.PutBack(this.gestureAppointment);
				this.gestureAppointment = null;
				e.Handled = true;
				this.Invalidate();
				return;
			}
			if (e.Handled || e.KeyCode != System.Windows.Forms.Keys.Delete || this.CalendarInfo == null || this.CalendarInfo.SelectedAppointments.Count == 0)
				return;
			foreach (Appointment appointment in new System.Collections.Generic.List<Appointment>(this.CalendarInfo.SelectedAppointments))
			{
				if (appointment.RecurringAppointmentRoot == null)
				{
					this.CalendarInfo.Appointments.Remove(appointment);
					continue;
				}
				RecurrenceEditTypeDialogResult choice;
				using (RecurrenceEditTypeDialog ask = new RecurrenceEditTypeDialog(appointment, RecurrenceEditTypeDialogType.Delete))
				{
					ask.ShowDialog();
					choice = ask.Result;
				}
				if (choice == RecurrenceEditTypeDialogResult.Series)
					this.CalendarInfo.Appointments.Remove(appointment.RecurringAppointmentRoot);
				else if (choice == RecurrenceEditTypeDialogResult.Occurrence)
					appointment.IsRemoved = true;
			}
			this.CalendarInfo.SelectedAppointments.Clear();
			e.Handled = true;
			this.Invalidate();
		}

		/// <summary>Raises AppointmentsDragging or AppointmentResizing for the phase; false when a handler cancelled.</summary>
		private bool RaiseGesture(AppointmentDragPhase phase)
		{
			if (this.gestureResize)
			{
				AppointmentResizingEventArgs resizing = new AppointmentResizingEventArgs(this.gestureAppointment, (AppointmentResizePhase)(int)phase);
				this.OnAppointmentResizing(resizing);
				return !resizing.Cancel;
			}
			if (phase == AppointmentDragPhase.Beginning)
				this.gestureCopy = false;
			AppointmentsDraggingEventArgs dragging = new AppointmentsDraggingEventArgs(new ReadOnlyAppointmentsCollection(new Appointment[] { this.gestureAppointment }), phase, this.gestureCopy);
			if (this.lastDrag != null && phase != AppointmentDragPhase.Beginning)
			{
				dragging.AllowCopy = this.lastDrag.AllowCopy;
				dragging.AllowOwnerChange = this.lastDrag.AllowOwnerChange;
			}
			this.lastDrag = dragging;
			this.OnAppointmentsDragging(dragging);
			// A drag with Ctrl held makes a copy where the handlers allow copies.
			if (phase == AppointmentDragPhase.Beginning)
				this.gestureCopy = dragging.AllowCopy && (System.Windows.Forms.Control.ModifierKeys & System.Windows.Forms.Keys.Control) != 0;
			return !dragging.Cancel;
		}

		/// <summary>The bounds the appointment is drawn in (empty in this base), for editing its subject in place.</summary>
		protected virtual System.Drawing.Rectangle AppointmentBounds(Appointment appointment)
		{
			return System.Drawing.Rectangle.Empty;
		}

		/// <summary>Edits the appointment's subject in a box over it: Enter or leaving the box keeps the text, Escape drops it.</summary>
		private void EditSubject(Appointment appointment)
		{
			System.Drawing.Rectangle bounds = this.AppointmentBounds(appointment);
			if (bounds.IsEmpty)
				return;
			System.Windows.Forms.TextBox box = new System.Windows.Forms.TextBox { Bounds = new System.Drawing.Rectangle(bounds.X, bounds.Y, bounds.Width, 20), Text = appointment.Subject };
			bool closed = false;
			System.Action<bool> close = keep =>
			{
				if (closed)
					return;
				closed = true;
				if (keep)
					appointment.Subject = box.Text;
				this.Controls.Remove(box);
				box.Dispose();
				this.Invalidate();
			};
			box.KeyDown += (sender, args) => { if (args.KeyCode == System.Windows.Forms.Keys.Enter || args.KeyCode == System.Windows.Forms.Keys.Escape) close(args.KeyCode == System.Windows.Forms.Keys.Enter); };
			box.LostFocus += (sender, args) => close(true);
			this.Controls.Add(box);
			box.Focus();
			box.SelectAll();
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
