// Stand-in for the vendor control library (not its code): the Outlook 2007 color schemes of a calendar look.
using System.Drawing;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Outlook2007ColorSchemesCollection
	{
		/// <summary>The scheme used where no owner has its own (blue on white).</summary>
		public Outlook2007ColorScheme DefaultScheme { get; } = new Outlook2007ColorScheme
		{
			BaseColor = Color.FromArgb(141, 174, 217),
			AppointmentBackColor = Color.White,
			AppointmentBackColor2 = Color.FromArgb(220, 230, 245),
			SelectedTimeSlotBackColor = Color.FromArgb(41, 76, 122),
			OwnerForeColor = Color.Black
		};
	}
}
