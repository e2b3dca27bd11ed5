// Stand-in for the vendor control library (not its code): a tile that shows frames of content per tile size.
using System;
using System.Runtime.Serialization;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTile : TileBase, ISerializable, ITileViewOwner
	{
		private LiveTileView defaultView;

		public LiveTile()
		{
		}

		protected LiveTile(SerializationInfo info, StreamingContext context) : base(info, context)
		{
		}

		public LiveTileView DefaultView
		{
			get
			{
				if (this.defaultView == null)
					this.defaultView = new LiveTileView(this);
				return this.defaultView;
			}
		}

		TileBase ITileViewOwner.Tile
		{
			get { return this; }
		}

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			this.GetObjectData(info, context);
		}
	}
}
