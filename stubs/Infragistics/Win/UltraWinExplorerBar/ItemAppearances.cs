// Stand-in for the vendor control library (not its code): the appearances of explorer bar items.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class ItemAppearances
	{
		public Appearance ActiveAppearance { get; set; } = new Appearance();
		public Appearance Appearance { get; set; } = new Appearance();
		public Appearance CheckedAppearance { get; set; } = new Appearance();
		public Appearance HotTrackAppearance { get; set; } = new Appearance();
	}
}
