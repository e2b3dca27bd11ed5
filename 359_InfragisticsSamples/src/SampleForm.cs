/*
 * Finishes the form's setup with resource text and images; the series field links the Load
 * handler, which builds the chart, to the control handlers that retune its color scale.
 */
namespace Infragistics.Samples
{
    public partial class SampleForm : System.Windows.Forms.Form
    {
        Infragistics.Win.DataVisualization.ScatterAreaSeries series;
        /// <summary>
        /// Called from the constructor after InitializeComponent, since it uses controls that
        /// method creates.
        /// </summary>
        public void InitializeForm()
        {


            this.ultraFormManager1.FormStyleSettings.Caption = Infragistics.Samples.Properties.Resources.SampleTitle;




            System.Windows.Forms.FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            this.sampleInfo.SampleDescription = Infragistics.Samples.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Infragistics.Samples.Properties.Resources.CodeViewer;
            this.sampleInfo.CodeViewerFilePathCS = Infragistics.Samples.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Infragistics.Samples.Properties.Resources.VB_CodeViewerFilePath;
        }
    }
}
