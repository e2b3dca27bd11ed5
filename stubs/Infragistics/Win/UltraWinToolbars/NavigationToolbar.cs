// Stand-in for the vendor control library (not its code): the toolbars manager's back/forward toolbar: a history of the places navigated to.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class NavigationToolbar
	{
		private readonly List<NavigationHistoryItem> history = new List<NavigationHistoryItem>();
		private readonly UltraToolbarsManager manager;
		private int current = -1;

		internal NavigationToolbar(UltraToolbarsManager manager)
		{
			this.manager = manager;
		}

		public ToolsCollection NonInheritedTools { get; } = new ToolsCollection();
		public bool Visible { get; set; }

		/// <summary>The history entry shown (null before any navigation).</summary>
		public NavigationHistoryItem CurrentItem
		{
			get { return this.current < 0 ? null : this.history[this.current]; }
		}

		/// <summary>Adds a history entry after the current one (dropping the entries forward of it) and makes it current.</summary>
		public void NavigateTo(string text, object tag)
		{
			this.history.RemoveRange(this.current + 1, this.history.Count - this.current - 1);
			this.history.Add(new NavigationHistoryItem(text, tag));
			this.current = this.history.Count - 1;
		}

		/// <summary>The back (-1) and forward (+1) buttons: moves through the history and raises AfterNavigation; false at either end.</summary>
		internal bool NavigateBy(int offset)
		{
			int target = this.current + offset;
			if (target < 0 || target >= this.history.Count)
				return false;
			this.current = target;
			this.manager.OnAfterNavigation(new AfterNavigationEventArgs(this.CurrentItem));
			return true;
		}
	}
}
