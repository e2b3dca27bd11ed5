using System;
using System.Windows.Forms;

namespace faceOut
{
    /// <summary>A customer tile of labels; a click on any of its labels is a click on the tile.</summary>
    public partial class fotile : UserControl
    {
        public fotile()
        {
            InitializeComponent();
        }

        private void linkLabelCompany_Click(object sender, EventArgs e) { OnClick(e); }
        private void linkLabelPhoneFax_Click(object sender, EventArgs e) { OnClick(e); }
        private void linkLabelStateZipCountry_Click(object sender, EventArgs e) { OnClick(e); }
        private void linkLabelCity_Click(object sender, EventArgs e) { OnClick(e); }
        private void linkLabelStreet_Click(object sender, EventArgs e) { OnClick(e); }
        private void linkLabelName_Click(object sender, EventArgs e) { OnClick(e); }
        private void linkLabelId_Click(object sender, EventArgs e) { OnClick(e); }
    }
}
