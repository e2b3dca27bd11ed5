// Stand-in for the vendor control library (not its code): a panel of tiles, laid out as a grid by their normal-mode positions;
// while tiles are large, the large ones share the main area and the others line up small at its right.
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
			this.TileSettings.Changed = () =>
			{
				foreach (UltraTile tile in this.Tiles)
					tile.ApplyHeader();
				this.PerformLayout();
			};
		}

		public UltraTilesCollection Tiles { get; private set; }

		/// <summary>The columns and rows of the panel in normal mode.</summary>
		public Size NormalModeDimensions { get; set; }

		private int maximumVisibleLargeTiles;

		/// <summary>How many large tiles share the main area at once; further large tiles show small.</summary>
		public int MaximumVisibleLargeTiles
		{
			get { return this.maximumVisibleLargeTiles; }
			set
			{
				this.maximumVisibleLargeTiles = value;
				this.PerformLayout();
			}
		}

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
			System.Collections.Generic.List<UltraTile> shown = new System.Collections.Generic.List<UltraTile>();
			foreach (UltraTile tile in this.Tiles)
				if (tile.Visible || !this.Created)
					shown.Add(tile);
			System.Collections.Generic.List<UltraTile> large = shown.FindAll(t => t.State == TileState.Large);
			if (large.Count > 0)
			{
				this.LayOutLarge(shown, large);
				return;
			}
			if (this.NormalModeDimensions.IsEmpty && !this.MinimumTileSize.IsEmpty)
			{
				// No normal-mode dimensions: the tiles flow in the order added, row by row, at their minimum size.
				Size size = this.MinimumTileSize;
				int perRow = Math.Max(1, this.ClientSize.Width / size.Width);
				if (this.MaximumColumns > 0)
					perRow = Math.Min(perRow, this.MaximumColumns);
				perRow = Math.Max(perRow, this.MinimumColumns);
				int index = 0;
				foreach (UltraTile tile in shown)
				{
					tile.Bounds = new Rectangle(index % perRow * size.Width, index / perRow * size.Height, size.Width, size.Height);
					index++;
				}
				return;
			}
			int columns = Math.Max(1, this.NormalModeDimensions.Width), rows = Math.Max(1, this.NormalModeDimensions.Height);
			// A tile whose cell is taken (or outside the dimensions) goes to the next free cell; more tiles than cells add rows.
			rows = Math.Max(rows, (shown.Count + columns - 1) / columns);
			bool[] taken = new bool[columns * rows];
			Point[] cells = new Point[shown.Count];
			for (int pass = 0; pass < 2; pass++)
				for (int i = 0; i < shown.Count; i++)
				{
					Point p = shown[i].PositionInNormalMode;
					int cell = p.Y * columns + p.X;
					if (pass == 0 ? (p.X < 0 || p.X >= columns || p.Y < 0 || p.Y >= rows || taken[cell]) : cells[i].X >= 0)
					{
						if (pass == 1)
							continue;
						cells[i] = new Point(-1, -1);
						continue;
					}
					if (pass == 1)
						cell = Array.IndexOf(taken, false);
					taken[cell] = true;
					cells[i] = new Point(cell % columns, cell / columns);
				}
			int width = this.ClientSize.Width / columns, height = this.ClientSize.Height / rows;
			for (int i = 0; i < shown.Count; i++)
				shown[i].Bounds = new Rectangle(cells[i].X * width, cells[i].Y * height, width, height);
		}

		/// <summary>The first MaximumVisibleLargeTiles large tiles share the main area, side by side; every other tile lines up small in a column at its right.</summary>
		private void LayOutLarge(System.Collections.Generic.List<UltraTile> shown, System.Collections.Generic.List<UltraTile> large)
		{
			int visible = Math.Min(large.Count, Math.Max(1, this.MaximumVisibleLargeTiles));
			large = large.GetRange(0, visible);
			System.Collections.Generic.List<UltraTile> small = shown.FindAll(t => !large.Contains(t));
			Size area = this.ClientSize;
			int smallWidth = small.Count == 0 ? 0 : Math.Min(180, area.Width / 4);
			int mainWidth = area.Width - smallWidth;
			int columns = visible <= 2 ? visible : (visible + 1) / 2, rows = (visible + columns - 1) / columns;
			for (int i = 0; i < visible; i++)
				large[i].Bounds = new Rectangle(i % columns * mainWidth / columns, i / columns * area.Height / rows, mainWidth / columns, area.Height / rows);
			for (int i = 0; i < small.Count; i++)
				small[i].Bounds = new Rectangle(mainWidth, i * area.Height / small.Count, smallWidth, area.Height / small.Count);
		}

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
