// Stand-in for the vendor control library (not its code): an image shown by a tile at one scale.
using System;
using System.Drawing;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileImage
	{
		public Image Image { get; set; }
		public ImageScaling Scaling { get; set; }
		public Color TransparentColor { get; set; } = Color.Transparent;

		internal Color TransparentColorResolved
		{
			get { return this.TransparentColor; }
		}

		internal Image ImageResolved
		{
			get { return this.Image; }
		}
	}
}
