// Stand-in for the vendor control library (not its code): the settings of the bar shown for a selected tile.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class ApplicationBar
	{
		private Appearance appearance;
		private TileAppearanceSet buttonAppearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public TileAppearanceSet ButtonAppearance
		{
			get { return this.buttonAppearance ?? (this.buttonAppearance = new TileAppearanceSet()); }
		}

		public bool ShowDefaultButtons { get; set; } = true;
	}
}
