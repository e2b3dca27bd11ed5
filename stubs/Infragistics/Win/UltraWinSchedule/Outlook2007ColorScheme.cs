// Stand-in for the vendor control library (not its code): the colors of an Outlook 2007 style calendar scheme, made from a base color (light shades for backgrounds, dark ones for borders and text).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Outlook2007ColorScheme
	{
		public Color ControlForeColor { get; set; } = Color.Black;
		public Color WorkingHourTimeSlotBackColor { get; set; } = Color.White;
		public Color NonWorkingHourTimeSlotBackColor { get; set; } = Color.FromArgb(230, 237, 247);
		private static readonly Color DefaultBaseColor = Color.FromArgb(141, 174, 217);

		public Outlook2007ColorScheme() : this(Color.Empty)
		{
		}

		/// <summary>An empty base color gives the default blue scheme.</summary>
		public Outlook2007ColorScheme(Color baseColor)
		{
			Color color = baseColor.IsEmpty ? DefaultBaseColor : baseColor;
			this.BaseColor = color;
			this.AppointmentBackColor = ControlPaint.LightLight(color);
			this.AppointmentBackColor2 = ControlPaint.Light(color);
			this.AppointmentBorderColor = ControlPaint.Dark(color);
			this.SelectedTimeSlotBackColor = ControlPaint.DarkDark(color);
			this.HeaderBackColor = ControlPaint.LightLight(color);
			this.HeaderBackColor2 = color;
			this.ControlBackColor = ControlPaint.LightLight(color);
			this.ControlBorderColor = ControlPaint.Dark(color);
			this.OwnerForeColor = Color.Black;
			this.HolidayBackColor = Color.FromArgb(255, 248, 220);
			this.HolidayBackColor2 = Color.FromArgb(250, 225, 160);
			this.HolidayBorderColor = Color.FromArgb(200, 160, 60);
		}

		public Color BaseColor { get; set; }
		public Color AppointmentBackColor { get; set; }
		public Color AppointmentBackColor2 { get; set; }
		public Color AppointmentBorderColor { get; set; }
		public Color SelectedTimeSlotBackColor { get; set; }
		public Color HeaderBackColor { get; set; }
		public Color HeaderBackColor2 { get; set; }
		public Color ControlBackColor { get; set; }
		public Color ControlBorderColor { get; set; }
		public Color OwnerForeColor { get; set; }
		public Color HolidayBackColor { get; set; }
		public Color HolidayBackColor2 { get; set; }
		public Color HolidayBorderColor { get; set; }
	}
}
