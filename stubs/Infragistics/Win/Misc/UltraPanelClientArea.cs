// Stand-in for the vendor control library (not its code): the area of a panel that holds its child controls.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraPanelClientArea : Panel
    {
        /// <summary>The back colour the designer writes for the area; it is the area's BackColor.</summary>
        public Color BackColorInternal
        {
            get { return this.BackColor; }
            set { this.BackColor = value; }
        }

        /// <summary>The panel's Appearance, where it sets a back colour, fills the area.</summary>
        protected override void OnPaintBackground(PaintEventArgs e)
        {
            UltraPanel panel = this.Parent as UltraPanel;
            if (panel == null || !panel.PaintAppearance(e.Graphics, this.ClientRectangle))
                base.OnPaintBackground(e);
        }
    }
}
