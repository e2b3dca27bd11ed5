// Stand-in for the vendor control library (not its code): the child tools of a radial menu tool (an added tool joins its parent's menu).
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinRadialMenu
{
	public class RadialMenuToolsCollection : IEnumerable<RadialMenuTool>
	{
		private readonly List<RadialMenuTool> tools = new List<RadialMenuTool>();
		private readonly RadialMenuTool owner;

		internal RadialMenuToolsCollection(RadialMenuTool owner)
		{
			this.owner = owner;
		}

		public int Count
		{
			get { return this.tools.Count; }
		}

		public RadialMenuTool this[int index]
		{
			get { return this.tools[index]; }
		}

		/// <summary>The tool of the key (keys match whatever their case), or null.</summary>
		public RadialMenuTool this[string key]
		{
			get { return this.tools.Find(t => string.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase)); }
		}

		public RadialMenuTool Add(RadialMenuTool tool)
		{
			this.tools.Add(tool);
			tool.ParentTool = this.owner;
			if (this.owner.RadialMenu != null)
				tool.InitializeRadialMenu(this.owner.RadialMenu);
			return tool;
		}

		/// <summary>Adds a color tool of the note-taking kind: a tool with three color tools (fill, font and highlight color).</summary>
		public RadialMenuTool AddOneNoteMxColorTool(string key)
		{
			RadialMenuTool tool = new RadialMenuTool(key);
			tool.Tools.Add(new RadialMenuColorTool("Fill Color", System.Drawing.Color.Yellow));
			tool.Tools.Add(new RadialMenuColorTool("Font Color", System.Drawing.Color.Red));
			tool.Tools.Add(new RadialMenuColorTool("Highlight Color", System.Drawing.Color.Yellow));
			return this.Add(tool);
		}

		public void Clear()
		{
			this.tools.Clear();
		}

		public IEnumerator<RadialMenuTool> GetEnumerator()
		{
			return this.tools.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
