// Stand-in for the vendor control library (not its code): the page of controls shown for a tab.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTabPageControl : Panel
	{
		/// <summary>The tab whose page this is (set when the page is given to a tab).</summary>
		public UltraTab Tab { get; internal set; }

		private DockStyle dock;

		/// <summary>Kept as set (designers write Fill) but not applied: the tab control puts its page beside the tab row itself.</summary>
		public override DockStyle Dock
		{
			get { return this.dock; }
			set { this.dock = value; }
		}
	}
}
