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
    }
}
