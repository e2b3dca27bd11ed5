/*
 * Builds a chart demo with one column series and seven horizontal value overlays on the Y axis,
 * each paired with a checkable tree node. Form1Load creates the chart, sets up each overlay, and
 * gives each one a node through CreateNode. The node's Tag holds its overlay, and its key is the
 * overlay's Name. ultraTree1_AfterCheck uses that Tag to add or remove the overlay from the chart
 * when the check changes. A click on a node's selectable area toggles its check in the same way.
 * The track bar moves only the editable overlay, at one tenth of the bar's value, and
 * ultraTrackBar1_ValueChanged finds that overlay's node by the overlay's Name.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTree;
using Infragistics.Win.DataVisualization;
using System.Drawing;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
// Infragistics.Win.DataVisualization also has a Rectangle: the swatch is a System.Drawing one.
using Rectangle = System.Drawing.Rectangle;

namespace Infragistics.Samples
{
    public partial class SamplesForm : Form
    {
        /// <summary>
        /// Null until Form1Load runs, which is why btnResetZoom_Click checks it first.
        /// </summary>
        protected UltraDataChart DataChart;
        /// <summary>
        /// Serves as the DataSource of both the X axis and the column series, so it must exist
        /// before CreateValueOverlayChart runs.
        /// </summary>
        protected NumericDataSample numericDataSample;

        public SamplesForm()
        {
            InitializeComponent();
            Load += Form1Load;
            // The tree's MouseClick handler is wired in InitializeComponent, and these handlers
            // are wired here.
            btnResetZoom.Click += btnResetZoom_Click;
            ultraTree1.AfterCheck += ultraTree1_AfterCheck;
            ultraTrackBar1.ValueChanged += ultraTrackBar1_ValueChanged;
        }

        /// <summary>
        /// The overlay objects are created with the form but have no axis, value or brush until
        /// Form1Load sets them up.
        /// </summary>
        private Infragistics.Win.DataVisualization.ValueOverlay medianValueOverlay = new Infragistics.Win.DataVisualization.ValueOverlay();
        private Infragistics.Win.DataVisualization.ValueOverlay meanValueOverlay = new Infragistics.Win.DataVisualization.ValueOverlay();
        private Infragistics.Win.DataVisualization.ValueOverlay varianceValueOverlay = new Infragistics.Win.DataVisualization.ValueOverlay();
        private Infragistics.Win.DataVisualization.ValueOverlay lowestValueOverlay = new Infragistics.Win.DataVisualization.ValueOverlay();
        private Infragistics.Win.DataVisualization.ValueOverlay highestValueOverlay = new Infragistics.Win.DataVisualization.ValueOverlay();
        private Infragistics.Win.DataVisualization.ValueOverlay fixedValueOverlay = new Infragistics.Win.DataVisualization.ValueOverlay();
        private Infragistics.Win.DataVisualization.ValueOverlay editableValueOverlay = new Infragistics.Win.DataVisualization.ValueOverlay();

        private void Form1Load(object sender, EventArgs e)
        {
            InitializeForm();
            numericDataSample = new NumericDataSample();
            DataChart = CreateValueOverlayChart();
            PanelCenter.ClientArea.Controls.Add(DataChart);

            // Axes[1] is the NumericYAxis, because CreateValueOverlayChart adds the X axis first
            // and the Y axis second.
            medianValueOverlay.Axis = this.DataChart.Axes[1];
            medianValueOverlay.Value = 2;
            medianValueOverlay.Thickness = 7;
            medianValueOverlay.Opacity = .25;
            medianValueOverlay.Brush = Color.FromArgb(59, 59, 59);
            medianValueOverlay.Name = Properties.Resources.medianValueOverlayName;
            this.DataChart.Series.Add(medianValueOverlay);
            CreateNode(medianValueOverlay);

            meanValueOverlay.Axis = this.DataChart.Axes[1];
            meanValueOverlay.Value = 3.6;
            meanValueOverlay.Thickness = 7;
            meanValueOverlay.Opacity = .25;
            meanValueOverlay.Brush = Color.FromArgb(143, 143, 143);
            meanValueOverlay.Name = Properties.Resources.meanValueOverlayName;
            this.DataChart.Series.Add(meanValueOverlay);
            CreateNode(meanValueOverlay);

            varianceValueOverlay.Axis = this.DataChart.Axes[1];
            varianceValueOverlay.Value = 5.8;
            varianceValueOverlay.Thickness = 7;
            varianceValueOverlay.Opacity = .25;
            varianceValueOverlay.Brush = Color.FromArgb(24, 132, 177);
            this.DataChart.Series.Add(varianceValueOverlay);
            varianceValueOverlay.Name = Properties.Resources.varianceValueOverlayName;
            CreateNode(varianceValueOverlay);

            lowestValueOverlay.Axis = DataChart.Axes[1];
            lowestValueOverlay.Value = 1;
            lowestValueOverlay.Thickness = 7;
            lowestValueOverlay.Opacity = .25;
            lowestValueOverlay.Brush = Color.FromArgb(126, 144, 28);
            DataChart.Series.Add(lowestValueOverlay);
            lowestValueOverlay.Name = Properties.Resources.lowestValueOverlayName;
            CreateNode(lowestValueOverlay);

            highestValueOverlay.Axis = DataChart.Axes[1];
            highestValueOverlay.Value = 8;
            highestValueOverlay.Thickness = 7;
            highestValueOverlay.Opacity = .25;
            highestValueOverlay.Brush = Color.FromArgb(250, 179, 49);
            DataChart.Series.Add(highestValueOverlay);
            highestValueOverlay.Name = Properties.Resources.highestValueOverlayName;
            CreateNode(highestValueOverlay);

            fixedValueOverlay.Axis = DataChart.Axes[1];
            fixedValueOverlay.Value = 7;
            fixedValueOverlay.Thickness = 7;
            fixedValueOverlay.Opacity = .25;
            fixedValueOverlay.Brush = Color.FromArgb(255, 112, 117);
            DataChart.Series.Add(fixedValueOverlay);
            fixedValueOverlay.Name = Properties.Resources.fixedValueOverlayName;
            CreateNode(fixedValueOverlay);

            editableValueOverlay.Axis = DataChart.Axes[1];
            // Divides by ten so the track bar's 0 to 100 range maps onto the Y axis's 0 to 10. For
            // example, 50 becomes 5.0.
            editableValueOverlay.Value = ultraTrackBar1.Value / 10f;
            editableValueOverlay.Thickness = 7;
            editableValueOverlay.Opacity = .25;
            DataChart.Series.Add(editableValueOverlay);
            editableValueOverlay.Name = Properties.Resources.editableValueOverlayName;
            editableValueOverlay.Brush = Color.FromArgb(122, 75, 161);
            CreateNode(editableValueOverlay);
            
            // Setting CheckedState runs ultraTree1_AfterCheck for each node whose state changes.
            // That handler adds the node's overlay to the chart and, for the editable node, flips
            // whether the track bar is enabled.
            foreach (UltraTreeNode node in ultraTree1.Nodes)
            {
                node.CheckedState = System.Windows.Forms.CheckState.Checked;
            }
            ultraTree1.ActiveNode.CheckedState = System.Windows.Forms.CheckState.Checked;
            // The transparent back color and black text keep a selected node looking like the
            // others.
            ultraTree1.Override.SelectedNodeAppearance.BackColor = Color.Transparent;
            ultraTree1.Override.SelectedNodeAppearance.ForeColor = Color.Black;
            ultraTree1.DrawsFocusRect = Infragistics.Win.DefaultableBoolean.False;
            ultraTree1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            // Flips Enabled rather than setting it, in the same way as ultraTree1_AfterCheck does
            // for the editable node.
            ultraTrackBar1.Enabled = !ultraTrackBar1.Enabled;
            ultraTrackBar1.MaxValue = 100;
            ultraTrackBar1.MinValue = 0;
            // If this changes the value, ultraTrackBar1_ValueChanged moves the editable overlay to
            // 5.0 and relabels its node.
            ultraTrackBar1.Value = 50;
        }

        private void btnResetZoom_Click(object sender, EventArgs e)
        {
            if (DataChart != null)
                DataChart.ResetZoom();
        }

        private void ultraTrackBar1_ValueChanged(object sender, EventArgs e)
        {
            // Uses the same one-tenth scale as Form1Load. For example, 73 becomes 7.3.
            editableValueOverlay.Value = ultraTrackBar1.Value / 10f;
            // Reads the value back from the overlay to use in the node label below.
            double value = editableValueOverlay.Value;
            ultraTrackBar1.Refresh();
            DataChart.Refresh();
            ultraTree1.Refresh();
            // Skips the label update when the tree has no nodes yet. Otherwise the node is found
            // by its key, which CreateNode set to the overlay's Name.
            if (ultraTree1.Nodes.Count > 0)
            {
                // The "0.0" format keeps the leading zero. For example, 5.0 becomes "5.0" and 0.5
                // becomes "0.5".
                this.ultraTree1.Nodes[editableValueOverlay.Name].Text = editableValueOverlay.Name + " " + value.ToString("0.0");
            }
        }

        private void ultraTree1_AfterCheck(object sender, NodeEventArgs e)
        {
            // CreateNode stores each overlay in its node's Tag, so a node without an overlay is
            // ignored.
            ValueOverlay v = e.TreeNode.Tag as ValueOverlay;

            if (v != null)
            {
                // Takes the color from ActualBrush and sets it back as Brush before the overlay is
                // added again.
                Color color = ((SolidColorBrush)v.ActualBrush).Color;
                // Only Checked and Unchecked do anything. An Indeterminate state leaves the chart
                // as it is.
                if (e.TreeNode.CheckedState == System.Windows.Forms.CheckState.Checked)
                {
                    v.Brush = color;
                    this.DataChart.Series.Add(v);
                }
                else if (e.TreeNode.CheckedState == System.Windows.Forms.CheckState.Unchecked)
                {
                    this.DataChart.Series.Remove(v);
                }
                // Ties the track bar to the editable overlay's check. Every change to that node's
                // check flips whether the bar is enabled.
                if (v == editableValueOverlay)
                {
                    ultraTrackBar1.Enabled = !ultraTrackBar1.Enabled;
                }
            }
        }

        private void ultraTree1_MouseClick(object sender, MouseEventArgs e)
        {
            // Hit-tests the click point and climbs to the node's selectable area, so a click on a
            // node's text or image can be handled here.
            NodeSelectableAreaUIElement nodeArea =
                ultraTree1.UIElement.ElementFromPoint(new System.Drawing.Point(e.X, e.Y))
                .GetAncestor(typeof(Infragistics.Win.UltraWinTree.NodeSelectableAreaUIElement)) as Infragistics.Win.UltraWinTree.NodeSelectableAreaUIElement;

            if (nodeArea != null)
            {
                // Inverts the check. This runs ultraTree1_AfterCheck, which adds the overlay to
                // the chart or removes it.
                nodeArea.Node.CheckedState = nodeArea.Node.CheckedState == System.Windows.Forms.CheckState.Checked
                    ? System.Windows.Forms.CheckState.Unchecked
                    : System.Windows.Forms.CheckState.Checked;
                ultraTree1.Refresh();
            }
        }

        /// <summary>
        /// Formats the Y axis tick labels with one decimal. With an interval of 1, the labels run
        /// "0.0", "1.0" up to "10.0".
        /// </summary>
        string yAxis_FormatLabel(AxisLabelInfo info)
        {
            return info.Value.ToString("0.0");
        }

        #region Init

        public void InitializeForm()
        {
            // Sets the caption through the form manager, since it draws the ribbon-style caption
            // set up in InitializeComponent.
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            FormManager.LoadImagesFor(this, SplitterTop, SplitterRight);

            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewer;

            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
        }
        private UltraDataChart CreateValueOverlayChart()
        {
            // Dock Fill makes the chart fill its parent panel.
            UltraDataChart chart = new UltraDataChart { Width = 400, Height = 200, Dock = System.Windows.Forms.DockStyle.Fill, BackColor = Color.White };
            chart.PlotAreaBackground = new SolidColorBrush { Color = Color.White };
            // Zooming is allowed on both axes. btnResetZoom_Click undoes it with ResetZoom.
            chart.VerticalZoomable = true;
            chart.HorizontalZoomable = true;

            CategoryXAxis xAxis = new CategoryXAxis { Label = "X", DataSource = numericDataSample };

            // The fixed range of 0 to 10 matches the track bar's scaled range, so the editable
            // overlay always stays on the chart.
            NumericYAxis yAxis = new NumericYAxis { MinimumValue = 0.0, MaximumValue = 10, Interval = 1 };
            yAxis.FormatLabel += yAxis_FormatLabel;


            // Draws a column for each item in numericDataSample, using each item's Y member for
            // the column's height.
            ColumnSeries column = new ColumnSeries
                {
                    XAxis = xAxis,
                    YAxis = yAxis,
                    ValueMemberPath = "Y",
                    DataSource = numericDataSample
                };

            chart.Axes.Add(xAxis);
            chart.Axes.Add(yAxis);
            chart.Series.Add(column);

            return chart;
        }

        public void CreateNode(ValueOverlay vl)
        {
            // The overlay's Name is both the node key and the start of its text. For example, the
            // median node reads "<name> 2.0".
            UltraTreeNode node = ultraTree1.Nodes.Add(vl.Name, string.Format("{0} {1}", vl.Name, vl.Value.ToString("0.0")));
            // This Tag is how ultraTree1_AfterCheck finds the overlay for a node.
            node.Tag = vl;
            // The color swatch is added only when the overlay already has an ActualBrush.
            // Otherwise the node gets no image.
            if (vl.ActualBrush != null)
            {
                Color c = ((SolidColorBrush)vl.ActualBrush).Color;

                //Create a bitmap to use as our image
                Bitmap image = new Bitmap(30, 15);

                // A new Rectangle starts at 0,0, so with the bitmap's size it covers the whole 30
                // by 15 image.
                Rectangle rect = new Rectangle();
                rect.Width = image.Width;
                rect.Height = image.Height;
                using (SolidBrush br = new SolidBrush(c))
                using (Graphics g = Graphics.FromImage(image))
                {
                    g.FillRectangle(br, rect);
                }

                //Add the image 
                node.LeftImages.Add(image);
            }
        }

        #endregion
    }
}
