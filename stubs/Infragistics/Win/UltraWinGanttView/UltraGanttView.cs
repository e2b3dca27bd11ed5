// Stand-in for the vendor control library (not its code): a Gantt chart of a project's tasks (keeps its data and grid settings; draws nothing).
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;

namespace Infragistics.Win.UltraWinGanttView
{
	public class UltraGanttView : Control, ISupportInitialize
	{
		private UltraCalendarInfo calendarInfo;

		/// <summary>The calendar whose tasks are shown; a view given none makes its own.</summary>
		public UltraCalendarInfo CalendarInfo
		{
			get { return this.calendarInfo ?? (this.calendarInfo = new UltraCalendarInfo()); }
			set { this.calendarInfo = value; }
		}

		/// <summary>The project whose tasks are shown (the calendar's unassigned project until one is set).</summary>
		public Project Project { get; set; }

		public UltraCalendarLook CalendarLook { get; set; }
		public GanttViewGridSettings GridSettings { get; } = new GanttViewGridSettings();
		public GanttViewTaskSettings TaskSettings { get; } = new GanttViewTaskSettings();
		public GanttViewTimelineSettings TimelineSettings { get; } = new GanttViewTimelineSettings();
		public int VerticalSplitterMinimumResizeWidth { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
