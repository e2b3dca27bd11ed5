// Stand-in for the vendor control library (not its code): the calendar data component behind the schedule controls.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraCalendarInfo : System.ComponentModel.Component
	{
		private readonly HolidaysCollection holidays = new HolidaysCollection();
		private readonly OwnersCollection owners = new OwnersCollection();
		private readonly AppointmentsCollection appointments;

		public UltraCalendarInfo()
		{
			this.appointments = new AppointmentsCollection(this);
		}

		public UltraCalendarInfo(System.ComponentModel.IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public OwnersCollection Owners
		{
			get { return this.owners; }
		}

		public AppointmentsCollection Appointments
		{
			get { return this.appointments; }
		}

		/// <summary>The unassigned owner, then the other owners, that are visible.</summary>
		public System.Collections.Generic.IEnumerable<Owner> VisibleOwners
		{
			get
			{
				if (this.owners.UnassignedOwner.Visible)
					yield return this.owners.UnassignedOwner;
				foreach (Owner owner in this.owners)
					if (owner.Visible)
						yield return owner;
			}
		}

		public AppointmentsDataBinding DataBindingsForAppointments { get; } = new AppointmentsDataBinding();
		public OwnersDataBinding DataBindingsForOwners { get; } = new OwnersDataBinding();

		public HolidaysCollection Holidays
		{
			get { return this.holidays; }
		}
	}
}
