// Stand-in for the vendor control library (not its code): a toolbar that shows one of its task pane tools at a time (its dock area shows the selected tool's control below a header that picks the tool, see TaskPaneView).
namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraTaskPaneToolbar : UltraToolbar
	{
		public UltraTaskPaneToolbar(string key) : base(key)
		{
		}

		public DefaultableBoolean AllowNavigationViaMenu { get; set; }
		public int DockedContentExtent { get; set; }
		public string HomeTaskPaneToolKey { get; set; }
		public string SelectedTaskPaneToolKey { get; set; }

		/// <summary>The task pane tool whose page shows (kept with SelectedTaskPaneToolKey).</summary>
		public TaskPaneTool SelectedTaskPaneTool
		{
			get { return this.selectedTaskPaneTool; }
			set
			{
				this.selectedTaskPaneTool = value;
				this.SelectedTaskPaneToolKey = value == null ? null : value.Key;
				if (this.NonInheritedTools.LookupManager != null)
					this.NonInheritedTools.LookupManager.RequestRefresh();
			}
		}
		private TaskPaneTool selectedTaskPaneTool;
		public NavigationButtonStyle NavigationButtonStyle { get; set; }
		public DefaultableBoolean ShowHomeButton { get; set; }
	}
}
