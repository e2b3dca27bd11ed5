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

		/// <summary>The MDI child form of the tab.</summary>
		public System.Windows.Forms.Form Form { get; internal set; }

		/// <summary>What a StoreTab handler keeps with the tab in a saved layout (the stand-in saves text).</summary>
		public object PersistedInfo { get; set; }
	}
}
