// Stand-in for the vendor control library (not its code): the multi-month calendar control.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraMonthViewMulti : UltraScheduleControlBase
	{
		/// <summary>How many months across and down the control shows.</summary>
		public System.Drawing.Size MonthDimensions { get; set; }

		public bool AllowFocus { get; set; } = true;
		public UIElementBorderStyle BorderStyle { get; set; }
		public Appearance ScrollButtonAppearance { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();
		public DefaultableBoolean YearScrollButtonsVisible { get; set; }
	}
}
