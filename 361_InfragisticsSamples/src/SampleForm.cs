/*
 * Main window that draws the floor plan as polygons on a data chart. The constructor builds the
 * designer controls, then InitializeForm sets the caption and code-viewer texts from resources,
 * then it subscribes to Load. The chart is created only when Load fires. It is docked into the
 * center panel with numeric x and y axes and one polygon series bound to a new RoomList, which
 * reads each room's Points as its shape and its Label as marker text.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.DataVisualization;
using Infragistics.Samples.Resources.SamplesBrowser;
using Infragistics.Win;
using Infragistics.Samples.Properties;

namespace Infragistics.Samples
{
    public partial class SampleForm : Form
    {
        public SampleForm()
        {
            InitializeComponent();
            // Must follow InitializeComponent, because it writes to ultraFormManager1, SplitterTop
            // and sampleInfo, which are created there.
            InitializeForm();

            this.Load += new EventHandler(SampleForm_Load);
        }

        void SampleForm_Load(object sender, EventArgs e)
        {
            Infragistics.Win.DataVisualization.UltraDataChart chart = new Infragistics.Win.DataVisualization.UltraDataChart()
            {
                Title = Properties.Resources.HomeFloorPlan,
                Subtitle = Properties.Resources.UnitsAreInMeters,
                Dock = DockStyle.Fill
            };
            this.PanelCenter.ClientArea.Controls.Add(chart);
            NumericXAxis xAxis = new NumericXAxis();
            NumericYAxis yAxis = new NumericYAxis();
            chart.Axes.Add(xAxis);
            chart.Axes.Add(yAxis);
            // Both axes share one handler, so x and y labels are formatted the same way.
            xAxis.FormatLabel += new AxisFormatLabelHandler(Axis_FormatLabel);
            yAxis.FormatLabel += new AxisFormatLabelHandler(Axis_FormatLabel);
            Infragistics.Win.DataVisualization.ScatterPolygonSeries series = new Infragistics.Win.DataVisualization.ScatterPolygonSeries()
            {
                Title = Properties.Resources.ScatterPolygonSeries,
                DataSource = new RoomList(),
                ShapeMemberPath = "Points",
                XAxis = xAxis,
                YAxis = yAxis,
                Outline = new SolidBrush(Color.White),
                MarkerTemplate = new TextMarkerTemplate
                {
                    TextMemberPath = "Label"
                }
            };
            chart.Series.Add(series);
        }

        string Axis_FormatLabel(AxisLabelInfo info)
        {
            // Rounds to one decimal and appends a literal m, for example 7 becomes "7.0m" and 2.25
            // becomes "2.3m".
            return string.Format("{0:0.0m}", info.Value);
        }
        public void InitializeForm()
        {
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            Form f = this;
            FormManager.LoadImagesFor(f, this.SplitterTop, null, null);
            this.sampleInfo.SampleDescription = SamplesBrowser.SampleDescription;
            // Replaces the title string that the designer assigned.
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewer;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
        }
    }
}
