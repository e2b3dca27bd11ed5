// Stand-in for the vendor control library (not its code): a Gantt chart of a project's tasks (keeps its data and grid settings; draws nothing).
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;

namespace Infragistics.Win.UltraWinGanttView
{
	public class UltraGanttView : Control, ISupportInitialize
	{
		private CalendarInfo calendarInfo;

		/// <summary>The calendar whose tasks are shown.</summary>
		public CalendarInfo CalendarInfo
		{
			get { return this.calendarInfo; }
			set { this.calendarInfo = value; }
		}

		/// <summary>The project whose tasks are shown (the calendar's unassigned project until one is set).</summary>
		public Project Project { get; set; }

		public UltraCalendarLook CalendarLook { get; set; }
		public GanttViewGridSettings GridSettings { get; } = new GanttViewGridSettings();
		public int VerticalSplitterMinimumResizeWidth { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
