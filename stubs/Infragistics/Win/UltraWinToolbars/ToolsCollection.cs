// Stand-in for the vendor control library (not its code): tools looked up by key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class ToolsCollection : IEnumerable<ToolBase>
	{
		private readonly List<ToolBase> tools = new List<ToolBase>();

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
				ToolBase tool = this.tools.Find(t => t.Key == key);
				if (tool == null)
					throw new KeyNotFoundException("No tool with the key '" + key + "'.");
				return tool;
			}
		}

		public bool Exists(string key)
		{
			return this.tools.Exists(t => t.Key == key);
		}

		public void Add(ToolBase tool)
		{
			this.tools.Add(tool);
		}

		public void AddRange(ToolBase[] tools)
		{
			this.tools.AddRange(tools);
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
