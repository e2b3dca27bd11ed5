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

		/// <summary>The most columns the panel lays tiles out in (0: as many as fit).</summary>
		public int MaximumColumns { get; set; }
		public int MinimumColumns { get; set; }
		/// <summary>The smallest size of a tile; with no normal-mode dimensions the tiles are laid out at this size.</summary>
		public Size MinimumTileSize { get; set; }
		public UIElementBorderStyle DropAreaBorderStyle { get; set; }
		public new UIElementBorderStyle BorderStyle { get; set; }
		public Appearance Appearance { get; set; } = new Appearance();

		/// <summary>Places each tile in the cell of its normal-mode position.</summary>
		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			if (this.NormalModeDimensions.IsEmpty && !this.MinimumTileSize.IsEmpty)
			{
				// No normal-mode dimensions: the tiles flow in the order added, row by row, at their minimum size.
				Size size = this.MinimumTileSize;
				int perRow = Math.Max(1, this.ClientSize.Width / size.Width);
				if (this.MaximumColumns > 0)
					perRow = Math.Min(perRow, this.MaximumColumns);
				perRow = Math.Max(perRow, this.MinimumColumns);
				int index = 0;
				foreach (UltraTile tile in this.Tiles)
				{
					tile.Bounds = new Rectangle(index % perRow * size.Width, index / perRow * size.Height, size.Width, size.Height);
					index++;
				}
				return;
			}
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
