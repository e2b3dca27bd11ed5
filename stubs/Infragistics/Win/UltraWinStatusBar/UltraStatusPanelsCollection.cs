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
