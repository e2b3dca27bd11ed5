// Stand-in for the vendor control library (not its code): tools looked up by key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class ToolsCollection : IEnumerable<ToolBase>
	{
		private readonly List<ToolBase> tools = new List<ToolBase>();
		private readonly UltraToolbarsManager manager;

		public ToolsCollection()
		{
		}

		/// <summary>The manager's own tools: a tool added here belongs to the manager.</summary>
		internal ToolsCollection(UltraToolbarsManager manager)
		{
			this.manager = manager;
		}

		/// <summary>The tool (a popup menu) whose tools these are.</summary>
		internal ToolBase OwnerTool { get; set; }

		/// <summary>The manager whose tools AddTool finds by key (for the tools of ribbon groups and menus).</summary>
		internal UltraToolbarsManager LookupManager { get; set; }

		private UltraToolbarsManager RootManager
		{
			get { return this.manager ?? this.LookupManager ?? (this.OwnerTool != null ? this.OwnerTool.ToolbarsManager : null); }
		}

		/// <summary>Adds the manager's tool of the key and returns it.</summary>
		public ToolBase AddTool(string key)
		{
			ToolBase tool = this.RootManager.Tools[key];
			this.tools.Add(tool);
			this.SetOwningMenu(tool);
			this.Changed();
			return tool;
		}

		public void Clear()
		{
			this.tools.Clear();
			this.Changed();
		}

		/// <summary>A tool added or removed shows where the manager shows these tools.</summary>
		private void Changed()
		{
			UltraToolbarsManager root = this.RootManager;
			if (root != null)
				root.RequestRefresh();
		}

		/// <summary>Takes the tool of the key out (the quick access toolbar's menu unchecking a tool).</summary>
		internal void Remove(string key)
		{
			this.tools.RemoveAll(t => SameKey(t.Key, key));
			this.Changed();
		}

		public int Count
		{
			get { return this.tools.Count; }
		}

		public ToolBase this[int index]
		{
			get { return this.tools[index]; }
		}

		public ToolBase this[string key]
		{
			get
			{
				ToolBase tool = this.tools.Find(t => SameKey(t.Key, key));
				if (tool == null)
					throw new KeyNotFoundException("No tool with the key '" + key + "'.");
				return tool;
			}
		}

		/// <summary>Keys match without regard to case.</summary>
		private static bool SameKey(string a, string b)
		{
			return string.Equals(a, b, System.StringComparison.OrdinalIgnoreCase);
		}

		public bool Exists(string key)
		{
			return this.tools.Exists(t => SameKey(t.Key, key));
		}

		public void Add(ToolBase tool)
		{
			if (this.manager != null)
				tool.ToolbarsManager = this.manager;
			this.tools.Add(tool);
			this.SetOwningMenu(tool);
			this.Changed();
		}

		public void AddRange(ToolBase[] tools)
		{
			foreach (ToolBase tool in tools)
				this.Add(tool);
		}

		/// <summary>Adds the manager's tools of the keys (the owner tool must be in a manager).</summary>
		public void AddToolRange(string[] keys)
		{
			foreach (string key in keys)
				this.AddTool(key);
		}

		/// <summary>A tool added to a popup menu's tools has that menu as its owning menu.</summary>
		private void SetOwningMenu(ToolBase tool)
		{
			PopupToolBase menu = this.OwnerTool as PopupToolBase;
			if (menu != null)
				tool.OwningMenu = menu;
		}

		public IEnumerator<ToolBase> GetEnumerator()
		{
			return this.tools.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
