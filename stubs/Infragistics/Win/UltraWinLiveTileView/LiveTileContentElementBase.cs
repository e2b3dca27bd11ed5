// Stand-in for the vendor control library (not its code): an element (text or image) placed in custom tile content.
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public abstract class LiveTileContentElementBase
	{
		private Appearance appearance;

		public Rectangle Bounds { get; set; }

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}
	}
}
