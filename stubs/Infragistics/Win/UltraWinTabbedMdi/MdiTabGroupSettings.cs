// Stand-in for the vendor control library (not its code): the settings of a tabbed MDI manager's tab groups.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroupSettings
	{
		public Infragistics.Win.UltraWinTabs.TabStyle TabStyle { get; set; }
	}
}
