// Stand-in for the vendor control library (not its code): the look shared by schedule controls.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraCalendarLook : Component
	{
		public UltraCalendarLook()
		{
		}

		public UltraCalendarLook(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public ViewStyle ViewStyle { get; set; }

		public Outlook2007ColorSchemeCollection Outlook2007ColorSchemes { get; } = new Outlook2007ColorSchemeCollection();

		private Appearance selectedAppointmentAppearance;

		/// <summary>The appearance of selected appointments, made on first use.</summary>
		public Appearance SelectedAppointmentAppearance
		{
			get { return this.selectedAppointmentAppearance ?? (this.selectedAppointmentAppearance = new Appearance()); }
			set { this.selectedAppointmentAppearance = value; }
		}
	}
}
