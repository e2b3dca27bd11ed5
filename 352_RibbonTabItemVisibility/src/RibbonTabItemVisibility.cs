namespace RibbonTabItemVisibility
{
    using System;
    using System.Drawing;
    using System.Windows.Forms;
    using Infragistics.Win;
    using Infragistics.Win.UltraWinToolbars;
    using global::RibbonTabItemVisibility.SamplesBrowserResources;

    public partial class RibbonTabItemVisibility : Form
    {
        /// <summary>
        /// Created in code rather than by the designer; it fills PanelCenterFront and its tab strip
        /// follows the combo.
        /// </summary>
        private readonly RibbonControl _ribbon;

        #region Constructor

        public RibbonTabItemVisibility()
        {
            // Must run first, because the panels and the combo used below are created here.
            InitializeComponent();

            _ribbon = new RibbonControl
            {
                Dock = DockStyle.Fill,
            };
            PanelCenterFront.ClientArea.Controls.Add(_ribbon);

            Load += Form1Load;
            cmboTabItemVisibility.ValueChanged +=
                cmboTabItemVisibility_ValueChanged;
        }

        private void Form1Load(object sender, EventArgs e)
        {
            InitializeForm();
        }

        private void cmboTabItemVisibility_ValueChanged(object sender, EventArgs e)
        {
            // Position i in the list is taken as enum value i, which holds only while the list
            // comes from Enum.GetValues in InitializeForm.
            if (cmboTabItemVisibility.SelectedIndex < 0)
            {
                return;
            }
            _ribbon.TabItemArea =
                (TabItemAreaDisplayStyle)cmboTabItemVisibility.SelectedIndex;
        }

        /// <summary>
        /// This method initializes the form on loading.
        /// </summary>
        public void InitializeForm()
        {
            //Setting the title for the sample browser.
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            //Load the image to be displayed for the splitter.
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            //the sample desciption and the name of the sample for viewing the code behind
            //for various languages are set here.
            sampleInfo.SampleDescription = SamplesBrowser.SampleDescription;
            sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            // Font setting for the bigger strings.
            this.lblTabitemVisibility.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F);

            // Setting the combo value items.
            this.cmboTabItemVisibility.DataSource = Enum.GetValues(typeof(TabItemAreaDisplayStyle));
            // The ValueChanged handler is already attached from the constructor, so this selection
            // is what first sets the ribbon's style.
            this.cmboTabItemVisibility.SelectedIndex = 0;
            this.cmboTabItemVisibility.DropDownStyle = DropDownStyle.DropDown;
        }

        #endregion Constructor
    }
}
