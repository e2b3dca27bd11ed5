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

		public void AddRange(UltraToolbar[] toolbars)
		{
			this.toolbars.AddRange(toolbars);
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
