// Stand-in for the vendor control library (not its code): the wide frames of a live tile view.
using System;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class WideFramesCollection : Collection<LiveTileFrameWide>, IFramesCollection
	{
		private LiveTileView owner;

		internal WideFramesCollection(LiveTileView owner)
		{
			this.owner = owner;
		}

		internal void Initialize(LiveTileView owner)
		{
			this.owner = owner;
		}

		/// <summary>Adds an empty frame and returns it.</summary>
		public LiveTileFrameWide Add()
		{
			LiveTileFrameWide frame = new LiveTileFrameWide();
			this.Add(frame);
			return frame;
		}

		LiveTileContentBase IFramesCollection.GetContent(int index)
		{
			return index >= 0 && index < this.Count ? this[index].Content : null;
		}

		ITileFrame IFramesCollection.GetFrame(int index)
		{
			return index >= 0 && index < this.Count ? this[index] : null;
		}
	}
}
