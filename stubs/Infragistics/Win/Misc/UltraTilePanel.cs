// Stand-in for the vendor control library (not its code): a panel of tiles, laid out as a grid by their normal-mode positions.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	public class UltraTilePanel : Panel, ISupportInitialize
	{
		public UltraTilePanel()
		{
			this.Tiles = new UltraTilesCollection(this);
		}

		public UltraTilesCollection Tiles { get; private set; }

		/// <summary>The columns and rows of the panel in normal mode.</summary>
		public Size NormalModeDimensions { get; set; }

		public int MaximumVisibleLargeTiles { get; set; }

		public TileSettings TileSettings { get; } = new TileSettings();

		/// <summary>Places each tile in the cell of its normal-mode position.</summary>
		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			int columns = Math.Max(1, this.NormalModeDimensions.Width), rows = Math.Max(1, this.NormalModeDimensions.Height);
			int width = this.ClientSize.Width / columns, height = this.ClientSize.Height / rows;
			foreach (UltraTile tile in this.Tiles)
				tile.Bounds = new Rectangle(tile.PositionInNormalMode.X * width, tile.PositionInNormalMode.Y * height, width, height);
		}

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
