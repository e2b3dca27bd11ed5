/*
 * Sets up the sample form. The constructor hooks the Load handler and applies the visual-style
 * theme when the resource is found. It then creates the controls and fills the caption and
 * code-viewer settings from resources. InitializeForm uses controls that InitializeComponent
 * creates, so it must run after it.
 */
namespace Infragistics.Samples
{
    using System.Windows.Forms;

    using Infragistics.Extension;
    using Infragistics.Extension.Models;

    using Infragistics.Samples.My.Resources;
    using Infragistics.Win.AppStyling;
    using Infragistics.Win.AppStyling.Runtime;
    using Infragistics.Win.DataVisualization;

    public partial class SampleForm : Form
    {
        /// <summary>
        /// Initializes a new instance of the <see cref="SampleForm"/> class.
        /// </summary>
        public SampleForm()
        {
            // The chart is built in this handler when the form first loads, not in the
            // constructor.
            this.Load += this.SampleForm_Load;

            // Load the Infragistics Visual Style.
            System.IO.Stream theme = ResourceManager.GetTheme("SampleBrowser.isl", null);

            if (theme != null)
            {
                StyleManager.Load(theme);
                // The theme stream is disposed as soon as StyleManager.Load returns.
                theme.Dispose();
            }

            this.InitializeComponent();
            this.InitializeForm();
        }
        /// <summary>
        /// Initializes the form.
        /// </summary>
        public void InitializeForm()
        {
            this.UltraFormManager1.FormStyleSettings.Caption = Resources.SampleTitle;
            System.Windows.Forms.FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight);

            // Replaces the description and title that InitializeComponent read from the form's
            // resources.
            this.sampleInfo.SampleDescription = SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Resources.CodeViewer;

            // Get Code Samples - VB.NET and C#.
            this.sampleInfo.CodeViewerFilePathCS = Resources.CS_CodeViewerFilePath;
            // Replaces the null code-viewer paths set in InitializeComponent.
            this.sampleInfo.CodeViewerFilePathVB = Resources.VB_CodeViewerFilePath;
        }
    }
}
