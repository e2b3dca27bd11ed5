// Stand-in for the vendor control library (not its code): the tabs of a tab control.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTabsCollection : IEnumerable<UltraTab>
	{
		private readonly List<UltraTab> tabs = new List<UltraTab>();
		private readonly UltraTabControlBase owner;

		internal UltraTabsCollection(UltraTabControlBase owner)
		{
			this.owner = owner;
		}

		public int Count
		{
			get { return this.tabs.Count; }
		}

		/// <summary>The number of visible tabs.</summary>
		public int VisibleTabsCount
		{
			get { return this.tabs.FindAll(t => t.Visible).Count; }
		}

		public UltraTab this[int index]
		{
			get { return this.tabs[index]; }
		}

		public UltraTab this[string key]
		{
			get { return this.tabs.Find(t => t.Key == key); }
		}

		public int IndexOf(UltraTab tab)
		{
			return this.tabs.IndexOf(tab);
		}

		/// <summary>Adds a tab of the key and text, with a page of its own.</summary>
		public UltraTab Add(string key, string text)
		{
			UltraTab tab = new UltraTab { Key = key, Text = text, TabPage = new UltraTabPageControl() };
			this.owner.Controls.Add(tab.TabPage);
			this.AddRange(new UltraTab[] { tab });
			return tab;
		}

		/// <summary>Adds the tab (with a page of its own when it has none) and returns its index.</summary>
		public int Add(UltraTab tab)
		{
			if (tab.TabPage == null)
			{
				tab.TabPage = new UltraTabPageControl();
				this.owner.Controls.Add(tab.TabPage);
			}
			this.AddRange(new UltraTab[] { tab });
			return this.tabs.Count - 1;
		}

		/// <summary>Removes every tab and its page; no tab is selected afterwards.</summary>
		internal void Clear()
		{
			foreach (UltraTab tab in this.tabs)
			{
				if (tab.TabPage != null)
					this.owner.Controls.Remove(tab.TabPage);
				tab.TabControl = null;
			}
			this.tabs.Clear();
			this.owner.OnTabsCleared();
		}

		/// <summary>Puts the tab at the index (a tab moved by the mouse).</summary>
		internal void Move(UltraTab tab, int index)
		{
			this.tabs.Remove(tab);
			this.tabs.Insert(index, tab);
		}

		public void AddRange(UltraTab[] tabs)
		{
			foreach (UltraTab tab in tabs)
				tab.TabControl = this.owner;
			this.tabs.AddRange(tabs);
			this.owner.OnTabsChanged();
		}

		public IEnumerator<UltraTab> GetEnumerator()
		{
			return this.tabs.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
