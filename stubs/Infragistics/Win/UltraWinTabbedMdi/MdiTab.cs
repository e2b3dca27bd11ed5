// Stand-in for the vendor control library (not its code): the tab of an MDI child form in a tabbed MDI manager.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTab
	{
		public int Index { get; internal set; }

		/// <summary>The group showing the tab (none while the tab is hidden).</summary>
		public MdiTabGroup TabGroup { get; internal set; }

		/// <summary>The text the tab shows.</summary>
		public string TextResolved { get; internal set; }

		public MdiTabSettings Settings { get; } = new MdiTabSettings();
	}
}
