// Stand-in for the vendor control library (not its code): a button of the bar shown for a selected tile.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public class ApplicationBarButton
	{
		private TileAppearanceSet appearance;

		public string Key { get; set; }
		public string Text { get; set; }

		public TileAppearanceSet Appearance
		{
			get { return this.appearance ?? (this.appearance = new TileAppearanceSet()); }
		}
	}
}
