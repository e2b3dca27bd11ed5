// Stand-in for the vendor control library (not its code): the base of the schedule controls (their calendar and look).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public abstract class UltraScheduleControlBase : Control, ISupportInitialize
	{
		private UltraCalendarInfo calendarInfo;

		/// <summary>The calendar shown; a control given none makes its own. The control follows the calendar's changes of what the views show.</summary>
		public UltraCalendarInfo CalendarInfo
		{
			get
			{
				if (this.calendarInfo == null)
					this.CalendarInfo = new UltraCalendarInfo();
				return this.calendarInfo;
			}
			set
			{
				if (this.calendarInfo != null)
					this.calendarInfo.ViewChanged -= this.OnCalendarViewChanged;
				this.calendarInfo = value;
				if (value != null)
					value.ViewChanged += this.OnCalendarViewChanged;
				this.OnCalendarViewChanged();
			}
		}

		private void OnCalendarViewChanged(object sender, System.EventArgs e)
		{
			this.OnCalendarViewChanged();
		}

		/// <summary>Called when the calendar changed what the views show (selected or active day, first day of the week, appointments): draws again.</summary>
		protected virtual void OnCalendarViewChanged()
		{
			this.Invalidate();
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
