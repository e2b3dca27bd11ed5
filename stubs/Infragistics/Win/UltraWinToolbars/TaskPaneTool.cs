// Stand-in for the vendor control library (not its code): a pane of a task pane toolbar that hosts a control.
namespace Infragistics.Win.UltraWinToolbars
{
	public class TaskPaneTool : ToolBase
	{
		public TaskPaneTool(string key) : base(key)
		{
		}

		/// <summary>The name of the control the pane shows.</summary>
		public string ControlName { get; set; }

		public System.Windows.Forms.Control Control { get; set; }
		public string HeaderCaption { get; set; }
		public DefaultableBoolean AutoActivateControl { get; set; }
	}
}
