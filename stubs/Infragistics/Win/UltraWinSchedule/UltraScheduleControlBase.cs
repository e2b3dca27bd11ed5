// Stand-in for the vendor control library (not its code): the base of the schedule controls (their calendar and look).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public abstract class UltraScheduleControlBase : Control, ISupportInitialize
	{
		private UltraCalendarInfo calendarInfo;

		/// <summary>The calendar shown; a control given none makes its own.</summary>
		public UltraCalendarInfo CalendarInfo
		{
			get { return this.calendarInfo ?? (this.calendarInfo = new UltraCalendarInfo()); }
			set { this.calendarInfo = value; }
		}

		private UltraCalendarLook calendarLook;

		/// <summary>The look; a control given none makes its own.</summary>
		public UltraCalendarLook CalendarLook
		{
			get { return this.calendarLook ?? (this.calendarLook = new UltraCalendarLook()); }
			set { this.calendarLook = value; }
		}

		public bool UseAppStyling { get; set; } = true;

		/// <summary>Holds painting until EndUpdate (the stand-in repaints at EndUpdate).</summary>
		public virtual void BeginUpdate()
		{
		}

		public virtual void EndUpdate()
		{
			this.Invalidate();
		}

		/// <summary>The filter that may draw the control's elements itself (kept; the stand-in draws plainly).</summary>
		public IUIElementDrawFilter DrawFilter { get; set; }

		/// <summary>The filter that may change the control's element tree (kept; the stand-in makes the elements of its month view only).</summary>
		public IUIElementCreationFilter CreationFilter { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
