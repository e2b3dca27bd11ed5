// Stand-in for the vendor control library (not its code): the dialog that edits a task; holds the task being edited.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule.TaskUI
{
	public class TaskDialog : Form
	{
		/// <summary>The task the dialog edits.</summary>
		public Task CurrentTask { get; set; }

		/// <summary>The task as it was before the dialog (null for a new task).</summary>
		public Task ExistingTask { get; set; }

		public CalendarInfo CalendarInfo { get; set; }
	}
}
