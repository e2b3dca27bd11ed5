// Stand-in for the vendor control library (not its code): the tiles of a tile panel; an added tile becomes the panel's child.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.Misc
{
	public class UltraTilesCollection : IEnumerable<UltraTile>
	{
		private readonly List<UltraTile> tiles = new List<UltraTile>();
		private readonly UltraTilePanel panel;

		internal UltraTilesCollection(UltraTilePanel panel)
		{
			this.panel = panel;
		}

		public int Count
		{
			get { return this.tiles.Count; }
		}

		public UltraTile this[int index]
		{
			get { return this.tiles[index]; }
		}

		public int Add(UltraTile tile)
		{
			this.tiles.Add(tile);
			this.panel.Controls.Add(tile);
			return this.tiles.Count - 1;
		}

		/// <summary>Swaps two tiles' places (their order and their normal-mode positions), as a header dragged onto another tile does.</summary>
		internal void Swap(UltraTile a, UltraTile b)
		{
			int i = this.tiles.IndexOf(a), j = this.tiles.IndexOf(b);
			this.tiles[i] = b;
			this.tiles[j] = a;
			System.Drawing.Point position = a.PositionInNormalMode;
			a.PositionInNormalMode = b.PositionInNormalMode;
			b.PositionInNormalMode = position;
			this.panel.PerformLayout();
		}

		public IEnumerator<UltraTile> GetEnumerator()
		{
			return this.tiles.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
