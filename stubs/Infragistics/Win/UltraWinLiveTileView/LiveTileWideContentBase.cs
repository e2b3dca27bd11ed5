// Stand-in for the vendor control library (not its code): base of the content of a wide live tile frame.
using System.Runtime.Serialization;
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public abstract class LiveTileWideContentBase : LiveTileContentBase
	{
		protected LiveTileWideContentBase()
		{
		}

		protected LiveTileWideContentBase(SerializationInfo info, StreamingContext context) : base(info, context)
		{
		}
	}
}
