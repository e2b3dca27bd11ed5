/*
 * Removes the last tile from a live tile group and refreshes the group-count label; it also
 * disposes the form's designer components.
 */
using System.Collections.Generic;
using System.Windows.Forms;
using Infragistics.Win.UltraWinLiveTileView;

namespace LiveTileViewCS
{
    public partial class Form1 : Form
    {

        public void RemoveTile(TileGroup group)
        {
            int tileCount = group.Tiles.Count;
            if (tileCount > 0)
            {
                // Index Count-1 is the last tile, so three tiles remove Tiles[2]; an empty group
                // is left unchanged.
                group.Tiles.Remove(group.Tiles[tileCount-1]);
            }
            // The count is reread from the view's groups, not from this group's tiles.
            _grpCount = this.ultraLiveTileView1.Groups.Count;
            this.lblGroupCount.Text = _grpCount.ToString(System.Globalization.CultureInfo.InvariantCulture);
        }

        protected override void Dispose(bool disposing)
        {
            // Components are released only on explicit disposal, not from a finalizer.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
