// Stand-in for the vendor control library (not its code): a tile of a tile panel, hosting one control.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	public class UltraTile : Panel
	{
		private Control control;

		/// <summary>The control the tile shows; it becomes the tile's child, filling it.</summary>
		public Control Control
		{
			get { return this.control; }
			set
			{
				this.control = value;
				if (value != null)
				{
					value.Dock = DockStyle.Fill;
					this.Controls.Add(value);
				}
			}
		}

		/// <summary>The tile's column and row while the panel is in normal mode.</summary>
		public Point PositionInNormalMode { get; set; }

		public TileState State { get; set; }

		/// <summary>The tile's own settings; keeps what is set.</summary>
		public TileSettings Settings { get; } = new TileSettings();

		/// <summary>Sets the tile's state (the stand-in does not animate).</summary>
		public void SetState(TileState state, bool animate)
		{
			this.State = state;
		}
	}
}
