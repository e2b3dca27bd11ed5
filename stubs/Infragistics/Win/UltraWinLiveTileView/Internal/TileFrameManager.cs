// Stand-in for the vendor control library (not its code): schedules the frames of live tiles.
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
	/// <summary>
	/// Turns the frames of the control's live tiles: a tile with two or more frames for its size shows each frame for the frame's
	/// Interval, then the next (after the last, the first); a frame without an interval stays.
	/// </summary>
	internal class TileFrameManager
	{
		private readonly UltraLiveTileView control;
		private readonly Dictionary<LiveTile, DateTime> due = new Dictionary<LiveTile, DateTime>();
		private readonly Timer timer = new Timer { Interval = 250 };

		internal TileFrameManager(UltraLiveTileView control)
		{
			this.control = control;
			this.timer.Tick += (sender, e) => this.TurnFrames(DateTime.Now);
		}

		internal void Start()
		{
			this.timer.Start();
		}

		internal void Stop()
		{
			this.timer.Stop();
		}

		/// <summary>The tile's frames changed: its shown frame's time starts again.</summary>
		internal void VerifyTile(LiveTile tile, DateTime now)
		{
			this.due.Remove(tile);
		}

		/// <summary>Shows the next frame of each tile whose frame's time is up, and draws the control again.</summary>
		internal void TurnFrames(DateTime now)
		{
			bool turned = false;
			foreach (TileGroup group in this.control.Groups)
				foreach (TileBase tileBase in group.Tiles)
				{
					LiveTile tile = tileBase as LiveTile;
					IFramesCollection frames = tile != null ? tile.DefaultView.CurrentFrames : null;
					if (frames == null || frames.Count < 2)
						continue;
					DateTime at;
					if (!this.due.TryGetValue(tile, out at))
					{
						ITileFrame frame = tile.DefaultView.CurrentFrame;
						at = this.due[tile] = Until(now, frame != null ? frame.Interval : TimeSpan.Zero);
					}
					if (at > now)
						continue;
					TileFrameAnimation animation;
					this.due[tile] = Until(now, tile.DefaultView.IncrementFrame(out animation));
					turned = true;
				}
			if (turned)
				this.control.Invalidate();
		}

		private static DateTime Until(DateTime now, TimeSpan interval)
		{
			return interval > TimeSpan.Zero ? now + interval : DateTime.MaxValue;
		}
	}
}
