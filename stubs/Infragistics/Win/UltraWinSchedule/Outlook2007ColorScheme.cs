// Stand-in for the vendor control library (not its code): the colors of an Outlook 2007 style calendar scheme.
using System.Drawing;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Outlook2007ColorScheme
	{
		public Color BaseColor { get; set; }
		public Color AppointmentBackColor { get; set; }
		public Color AppointmentBackColor2 { get; set; }
		public Color SelectedTimeSlotBackColor { get; set; }
		public Color OwnerForeColor { get; set; }
	}
}
