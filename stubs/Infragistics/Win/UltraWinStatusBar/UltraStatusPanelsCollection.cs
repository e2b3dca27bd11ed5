// Stand-in for the vendor control library (not its code): the panels of a status bar (a change repaints the bar).
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinStatusBar
{
	public class UltraStatusPanelsCollection : Collection<UltraStatusPanel>
	{
		private readonly UltraStatusBar owner;

		internal UltraStatusPanelsCollection(UltraStatusBar owner)
		{
			this.owner = owner;
		}

		/// <summary>Adds a new panel of the style and returns it.</summary>
		public UltraStatusPanel Add(PanelStyle style)
		{
			UltraStatusPanel panel = new UltraStatusPanel { Style = style };
			this.Add(panel);
			return panel;
		}

		/// <summary>Adds a new panel of the key and style and returns it.</summary>
		public UltraStatusPanel Add(string key, PanelStyle style)
		{
			UltraStatusPanel panel = new UltraStatusPanel { Key = key, Style = style };
			this.Add(panel);
			return panel;
		}

		/// <summary>The panel of the key (null when none has it).</summary>
		public UltraStatusPanel this[string key]
		{
			get
			{
				foreach (UltraStatusPanel panel in this)
					if (panel.Key == key)
						return panel;
				return null;
			}
		}

		public void AddRange(UltraStatusPanel[] panels)
		{
			foreach (UltraStatusPanel panel in panels)
				this.Add(panel);
		}

		protected override void InsertItem(int index, UltraStatusPanel item)
		{
			item.Owner = this.owner;
			base.InsertItem(index, item);
			this.owner.Invalidate();
		}
	}
}
