using System;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Win.AppStyling;

namespace faceOut
{
    /// <summary>
    /// The style selector the header's style link shows. Its context menu removes the loaded style.
    /// </summary>
    public partial class StylePopUp : Form
    {
        public StylePopUp()
        {
            InitializeComponent();
            ContextMenuStrip = styleMenuStrip;
        }

        /// <summary>With no style loaded there is nothing to remove, so the menu stays closed.</summary>
        private void styleMenuStrip_Opening(object sender, CancelEventArgs e)
        {
            e.Cancel = CurrentStyle.CurrentStyleName == Properties.Resources.NoStyleLoadedMsg;
        }

        /// <summary>Removes the loaded style: the controls go back to their own look.</summary>
        private void toolStripMenuItem3_Click(object sender, EventArgs e)
        {
            StyleManager.Reset();
            CurrentStyle.CurrentStyleName = Properties.Resources.NoStyleLoadedMsg;
        }
    }
}
