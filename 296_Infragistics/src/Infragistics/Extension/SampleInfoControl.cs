namespace Infragistics.Extension
{
    #region Using Statments

    using Infragistics.Extension.Properties;
    using Infragistics.Win.Misc;
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Linq;
    using System.Windows.Forms;

    #endregion Using Statments

    /// <summary>
    /// User Control for Learn Builder Sample Code Viewer
    /// </summary>
    public partial class SampleInfoControl : UserControl
    {
        #region Private Members

        private string _sampleCodeCSharp;
        private string _sampleCodeVBasic;
        private string _sampleDescription;

        private string _codeViewerFilePathCS;
        private string _codeViewerFilePathVB;

        #endregion Private Members

        #region Constructor

        /// <summary>
        /// Initializes a new instance of the <see cref="SampleInfoControl"/> class.
        /// </summary>
        public SampleInfoControl()
        {
            InitializeComponent();

            // Setting these after InitializeComponent fires OnPropertyChanged, which uses the
            // buttons, label and ToolTip, so this must stay below it. The fields start as null, so
            // assigning an empty string still counts as a change: both buttons start disabled and
            // show the "unavailable" tooltip.
            SampleCodeCSharp = string.Empty;
            SampleCodeVBasic = string.Empty;
            SampleTitle = "Code Sample Viewer";
            SampleDescription = "TODO: set sample description in code-behind";

            EventHandler codeButtonClickHandler = (sender, e) =>
            {
                // One handler serves both buttons. Any sender other than btnCSCode is treated as
                // Visual Basic.
                bool isTypeCS = sender == btnCSCode;
                CodeType codeType = isTypeCS ? CodeType.CSharp : CodeType.VisualBasic;

                string code = isTypeCS ? SampleCodeCSharp : SampleCodeVBasic;
                bool isRTF = true;
                int lineCount = 0;
                string plainText = null;

                // Code set inline is always treated as RTF. The file path is read only when no
                // inline code is set.
                if (string.IsNullOrEmpty(code))
                {
                    string path = isTypeCS ? CodeViewerFilePathCS : CodeViewerFilePathVB;
                    code = CodeViewer.GetSampleCodeAsHTML(codeType, path, out lineCount, out plainText);
                    // isRTF ends up true here only when the file gave no HTML, and the check below
                    // then skips opening a viewer.
                    isRTF = string.IsNullOrEmpty(code);
                }

                if (!string.IsNullOrEmpty(code))
                {
                    // lineCount and plainText are filled only on the file path. For inline RTF
                    // they stay at 0 and null.
                    this.OpenCodeViewer(codeType, code, this.SampleTitle, isRTF, lineCount, plainText);
                }
            };

            this.btnCSCode.Click += codeButtonClickHandler;
            this.btnVBCode.Click += codeButtonClickHandler;

            this.Load += SampleInfoControl_Load;
        }

        /// <summary>
        /// Handles the Load event of the SampleInfoControl control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="ea">The <see cref="EventArgs"/> instance containing the event data.</param>
        private void SampleInfoControl_Load(object sender, EventArgs ea)
        {
            // The text is set again here because the label now exists with its final layout.
            // UseAppStyling is turned off first so the 10 pt sans-serif font is not overridden by
            // application styling.
            this.lblSampleDescription.Text = this.SampleDescription;
            this.lblSampleDescription.UseAppStyling = false;
            this.lblSampleDescription.Font = new Font(System.Drawing.FontFamily.GenericSansSerif, 10);

            // This replaces the designer's button images with ones from ResourceManager, if they
            // can be found.
            this.LoadImagesFor(this.btnCSCode, this.btnVBCode);
        }

        #endregion Constructor

        #region Properties

        /// <summary>
        /// Gets or sets the title of the sample.
        /// </summary>
        /// <value>The title of the sample.</value>
        public string SampleTitle { get; set; }

        /// <summary>
        /// Gets or sets the C# sample code.
        /// </summary>
        /// <value>The C# sample code.</value>
        public string SampleCodeCSharp
        {
            get { return _sampleCodeCSharp; }
            set
            {
                // Assigning an equal value does nothing, so the button state and tooltip are not
                // refreshed for no reason.
                if (_sampleCodeCSharp == value)
                {
                    return;
                }

                _sampleCodeCSharp = value;
                this.OnPropertyChanged("SampleCodeCSharp");
            }
        }

        /// <summary>
        /// Gets or sets the vb sample code.
        /// </summary>
        /// <value>The vb sample code.</value>
        public string SampleCodeVBasic
        {
            get { return _sampleCodeVBasic; }
            set
            {
                if (_sampleCodeVBasic == value)
                {
                    return;
                }

                _sampleCodeVBasic = value;
                this.OnPropertyChanged("SampleCodeVBasic");
            }
        }

        /// <summary>
        /// Gets or sets the sample description.
        /// </summary>
        /// <value>The sample description.</value>
        public string SampleDescription
        {
            get { return _sampleDescription; }
            set
            {
                if (_sampleDescription == value)
                {
                    return;
                }

                _sampleDescription = value;

                this.OnPropertyChanged("SampleDescription");
            }
        }

        /// <summary>
        /// Gets or sets the code viewer file path CS.
        /// </summary>
        /// <value>The code viewer file path CS.</value>
        public string CodeViewerFilePathCS
        {
            get { return _codeViewerFilePathCS; }
            set
            {
                if (_codeViewerFilePathCS == value)
                {
                    return;
                }

                _codeViewerFilePathCS = value;
                this.OnPropertyChanged("CodeViewerFilePathCS");
            }
        }

        /// <summary>
        /// Gets or sets the code viewer file path VB.
        /// </summary>
        /// <value>The code viewer file path VB.</value>
        public string CodeViewerFilePathVB
        {
            get { return _codeViewerFilePathVB; }
            set
            {
                if (_codeViewerFilePathVB == value)
                {
                    return;
                }

                _codeViewerFilePathVB = value;
                this.OnPropertyChanged("CodeViewerFilePathVB");
            }
        }

        #endregion Properties

        #region Event Handlers

        /// <summary>
        /// Called when a property on the INotifyPropertyChanged object has been set.
        /// </summary>
        /// <param name="propertyName">Name of the property.</param>
        private void OnPropertyChanged(string propertyName)
        {
            // Keep it quick
            if (propertyName == "SampleDescription")
            {
                this.lblSampleDescription.Text = this.SampleDescription;
                return;
            }

            if (propertyName == "SampleCodeCSharp" || propertyName == "CodeViewerFilePathCS")
            {
                // A button is enabled when it has either inline code or a file path, matching the
                // two sources the click handler accepts.
                bool isEnabled = !string.IsNullOrEmpty(this.SampleCodeCSharp) || !string.IsNullOrEmpty(this.CodeViewerFilePathCS);
                this.btnCSCode.Enabled = isEnabled;
                this.ToolTip.SetToolTip(this.btnCSCode, isEnabled ? Properties.Resources.CS_CodeViewer_Open : Properties.Resources.CS_CodeViewer_Unavailable);
            }
            else if (propertyName == "SampleCodeVBasic" || propertyName == "CodeViewerFilePathVB")
            {
                bool isEnabled = !string.IsNullOrEmpty(this.SampleCodeVBasic) || !string.IsNullOrEmpty(this.CodeViewerFilePathVB);
                this.btnVBCode.Enabled = isEnabled;
                this.ToolTip.SetToolTip(this.btnVBCode, isEnabled ? Properties.Resources.VB_CodeViewer_Open : Properties.Resources.VB_CodeViewer_Unavilable);
            }
        }

        #endregion Event Handlers

        /// <summary>
        /// Opens the code viewer.
        /// </summary>
        /// <param name="codeType">Type of the code.</param>
        /// <param name="code">The code.</param>
        /// <param name="codeTitle">The code title.</param>
        public void OpenCodeViewer(CodeType codeType, string code, string codeTitle, bool isRTF = true, int lineCount = 0, string plainText = null)
        {
            // Check if there's a code viewer for the given code type already and if so, bring it to the front
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
            {
                // Tag holds the name of the code type
                if ((string)form.Tag == codeType.ToString())
                {
                    form.Activate();
                    return;
                }
            }
            var codeViewer = new CodeViewer();

            if (!string.IsNullOrEmpty(code))
            {
                if (isRTF)
                {
                    codeViewer.richTextBox1.Rtf = code;
                    // The open-forms lookup above matches on this Tag. A second click for the same
                    // language then activates this window instead of opening a new one.
                    codeViewer.Tag = codeType.ToString();
                    // This replaces the lineCount argument with the number of lines actually
                    // loaded into the box.
                    lineCount = codeViewer.richTextBox1.Lines.Length;
                }
                else
                {
                    // Since a WebBrowser control can't be added directly in the designer, this creates a new WebBrowser control with the same Bounds as richTextBox1
                    if (codeViewer.webBrowser == null)
                    {
                        // The plain text is stored before the HTML is loaded, so the viewer keeps
                        // an unformatted copy of the code.
                        codeViewer.Code = plainText;

                        codeViewer.webBrowser = new WebBrowser();
                        // The browser copies the rich text box's bounds, anchor and font, so it
                        // takes the same place and resizes the same way. The box itself is then
                        // hidden.
                        codeViewer.webBrowser.Bounds = codeViewer.richTextBox1.Bounds;
                        codeViewer.webBrowser.Anchor = codeViewer.richTextBox1.Anchor;
                        codeViewer.webBrowser.Font = codeViewer.richTextBox1.Font;
                        codeViewer.richTextBox1.Visible = false;

                        // The parent must be set before BringToFront, because z-order applies only
                        // among siblings of the same parent.
                        codeViewer.webBrowser.Parent = codeViewer.richTextBox1.Parent;
                        codeViewer.webBrowser.BringToFront();
                        codeViewer.webBrowser.Visible = true;
                    }

                    codeViewer.webBrowser.DocumentText = code;
                    codeViewer.Tag = codeType.ToString();
                }

                // The line count is set only when there is code. An empty viewer keeps its default
                // count.
                codeViewer.SetLineCount(lineCount);
            }

            // The caption is set and the window shown even when code is empty.
            codeViewer.ultraFormManager1.FormStyleSettings.Caption = codeTitle;
            codeViewer.Show();
        }

        /// <summary>
        /// Loads the images for.
        /// </summary>
        /// <param name="btnCodeCs">The buttontn code cs.</param>
        /// <param name="btnCodeVb">The buttontn code vb.</param>
        private void LoadImagesFor(UltraButton btnCodeCs, UltraButton btnCodeVb)
        {
            // Load image for CS button
            var csImage = ResourceManager.GetImage("CS.png");
            // If CS.png cannot be loaded, the button keeps its designer appearance unchanged.
            if (btnCodeCs != null && csImage != null)
            {
                btnCodeCs.BackColor = Color.Transparent;
                btnCodeCs.Appearance.BorderAlpha = Win.Alpha.Transparent;
                btnCodeCs.ButtonStyle = Win.UIElementButtonStyle.Button3D;
                btnCodeCs.ShowFocusRect = false;
                btnCodeCs.UseAppStyling = false;
                btnCodeCs.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
                btnCodeCs.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;

                // The text is cleared so only the background image shows.
                btnCodeCs.Text = string.Empty;
                btnCodeCs.Appearance.ImageBackground = csImage;
                btnCodeCs.Appearance.ImageBackgroundDisabled = ResourceManager.GetImage("CS_Disabled.png");
                btnCodeCs.HotTrackAppearance.ImageBackground = ResourceManager.GetImage("CS_HotTrack.png");
            }

            // Load image for VB button
            var vbImage = ResourceManager.GetImage("VB.png");
            // If VB.png cannot be loaded, the button keeps its designer appearance unchanged.
            if (btnCodeVb != null && vbImage != null)
            {
                btnCodeVb.BackColor = Color.Transparent;
                btnCodeVb.Appearance.BorderAlpha = Win.Alpha.Transparent;
                btnCodeVb.ButtonStyle = Win.UIElementButtonStyle.Button3D;
                btnCodeVb.ShowFocusRect = false;
                btnCodeVb.UseAppStyling = false;
                btnCodeVb.UseHotTracking = Infragistics.Win.DefaultableBoolean.True;
                btnCodeVb.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;

                btnCodeVb.Text = string.Empty;
                btnCodeVb.Appearance.ImageBackground = vbImage;
                btnCodeVb.Appearance.ImageBackgroundDisabled = ResourceManager.GetImage("VB_Disabled.png");
                btnCodeVb.HotTrackAppearance.ImageBackground = ResourceManager.GetImage("VB_HotTrack.png");
            }
        }

        #region SizeChanged

        /// <summary>
        /// Handles the SizeChanged event of the SampleInfoControl control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
        private void SampleInfoControl_SizeChanged(object sender, EventArgs e)
        {
            // The description fills the width left of the button panel, with an 8 px gap. For
            // example, a 600 px control with a 120 px panel gives a 472 px label.
            this.lblSampleDescription.Width = this.Width - (this.ultraPanel2.Width + 8);
        }

        #endregion SizeChanged
    }
}
