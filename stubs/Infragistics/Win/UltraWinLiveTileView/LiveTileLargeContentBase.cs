// Stand-in for the vendor control library (not its code): base of the content of a large live tile frame.
using System.Runtime.Serialization;
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public abstract class LiveTileLargeContentBase : LiveTileContentBase
	{
		protected LiveTileLargeContentBase()
		{
		}

		protected LiveTileLargeContentBase(SerializationInfo info, StreamingContext context) : base(info, context)
		{
		}

		public virtual TileSize TileSize
		{
			get { return TileSize.Large; }
		}
	}
}
