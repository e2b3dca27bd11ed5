/*
 * Shows the library's categories in a tree and lets the user restyle it and switch touch support
 * on and off. The constructor defers all setup to the Load event, where InitializeForm fills the
 * captions and combo lists before the tree is bound and the handlers are wired. After that, each
 * combo change pushes its selected index into the tree as an enum value, and the button flips the
 * touch provider.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinForm;
using Infragistics.Extension;
using Infragistics.Extension.Models;

namespace TouchEnabledTree
{
    public partial class TouchEnabledTree : Form
    {
        public TouchEnabledTree()
        {
            InitializeComponent();
            Load += Form1_Load;
        }

        private void Form1_Load(object sender, EventArgs e)
        {
            InitializeForm();
            ultraTree1.DataSource = new Library().Categories;

            // Handlers are attached only after InitializeForm, so its SelectedIndex = 0
            // assignments do not run them.
            btnEnableTouch.Click += BtnEnableTouch_Click;
            cmbNodeStyle.ValueChanged += this.cmbNodeStyle_ValueChanged;
            cmbViewStyle.ValueChanged += this.cmbViewStyle_ValueChanged;
        }

        void BtnEnableTouch_Click(object sender, EventArgs e)
        {
            ultraTouchProvider1.Enabled = !ultraTouchProvider1.Enabled;
            // The caption names the action the next click performs: Disable while touch is on.
            btnEnableTouch.Text =
                ultraTouchProvider1.Enabled ? Properties.Resources.Button_Disable_Touch : Properties.Resources.Button_Enable_Touch;
        }

        void cmbNodeStyle_ValueChanged(object sender, EventArgs e)
        {
            // Casting the index assumes the list holds the enum values in order, starting at 0 and
            // with no gaps.
            ultraTree1.Override.NodeStyle = (Infragistics.Win.UltraWinTree.NodeStyle)cmbNodeStyle.SelectedIndex;
        }

        void cmbViewStyle_ValueChanged(object sender, EventArgs e)
        {
            ultraTree1.ViewStyle = (Infragistics.Win.UltraWinTree.ViewStyle)cmbViewStyle.SelectedIndex;
        }

        public void InitializeForm()
        {
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            FormManager.LoadImagesFor(this,
                this.SplitterTop,
                this.SplitterRight,
                null);

            sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            // Enum.GetValues returns the members sorted by their underlying value, and the index
            // casts in the handlers rely on that order.
            cmbNodeStyle.DataSource = Enum.GetValues(typeof(Infragistics.Win.UltraWinTree.NodeStyle));
            cmbNodeStyle.SelectedIndex = 0;
            cmbViewStyle.DataSource = Enum.GetValues(typeof(Infragistics.Win.UltraWinTree.ViewStyle));
            cmbViewStyle.SelectedIndex = 0;
        }
    }
}
