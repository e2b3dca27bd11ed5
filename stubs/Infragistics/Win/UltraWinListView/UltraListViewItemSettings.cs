// Stand-in for the vendor control library (not its code): the settings of the list view's items.
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewItemSettings
	{
		internal UltraListViewItemSettings(UltraListView control)
		{
			this.Control = control;
		}

		internal UltraListView Control { get; private set; }

		internal ItemSettingsResolved SettingsResolved
		{
			get { return this.Control.ItemSettingsResolved; }
		}

		public DefaultableBoolean AllowEdit { get; set; }
		public SelectionType SelectionType { get; set; }
		public LassoSelectMode LassoSelectMode { get; set; }
		public bool HotTracking { get; set; }
		public bool HideSelection { get; set; } = true;
		public bool SubItemsVisibleInToolTipByDefault { get; set; }
		public Image DefaultImage { get; set; }
	}
}
