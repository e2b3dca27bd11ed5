// Stand-in for the vendor control library (not its code): the toolbars of a toolbars manager.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbarsCollection : IEnumerable<UltraToolbar>
	{
		private readonly List<UltraToolbar> toolbars = new List<UltraToolbar>();

		public int Count
		{
			get { return this.toolbars.Count; }
		}

		public UltraToolbar this[int index]
		{
			get { return this.toolbars[index]; }
		}

		/// <summary>The manager the toolbars belong to; their tools look its tools up.</summary>
		internal UltraToolbarsManager Manager { get; set; }

		public UltraToolbar this[string key]
		{
			get { return this.toolbars.Find(t => t.Key == key); }
		}

		/// <summary>Adds an empty toolbar of the key and returns it.</summary>
		public UltraToolbar AddToolbar(string key)
		{
			UltraToolbar toolbar = new UltraToolbar(key);
			toolbar.NonInheritedTools.LookupManager = this.Manager;
			this.toolbars.Add(toolbar);
			return toolbar;
		}

		/// <summary>Adds a toolbar (as AddRange does for several).</summary>
		public void Add(UltraToolbar toolbar)
		{
			this.AddRange(new UltraToolbar[] { toolbar });
		}

		/// <summary>Adds the toolbars; their tools (and the tools of their popup menus) look the manager's tools up.</summary>
		public void AddRange(UltraToolbar[] toolbars)
		{
			this.toolbars.AddRange(toolbars);
			foreach (UltraToolbar toolbar in toolbars)
			{
				if (toolbar.NonInheritedTools.LookupManager == null)
					toolbar.NonInheritedTools.LookupManager = this.Manager;
				foreach (ToolBase tool in toolbar.NonInheritedTools)
					if (tool.ToolbarsManager == null)
						tool.ToolbarsManager = this.Manager;
			}
			if (this.Manager != null)
				this.Manager.RequestRefresh();
		}

		public IEnumerator<UltraToolbar> GetEnumerator()
		{
			return this.toolbars.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
