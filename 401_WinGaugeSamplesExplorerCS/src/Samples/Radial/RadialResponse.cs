/*
 * Drives a radial gauge needle from a timer that samples CPU usage, and lets the user tune the
 * needle's Response settings. On each tick the value from Util.CpuUsage() is written into the
 * needle's Value, and that value is shown in a label. The combo boxes, numeric editor and check
 * box map the user's choices onto the needle's refresh rate, response time, static gain and
 * enabled flag. Every handler reaches the needle through the same path,
 * Gauges[0].Scales[0].Markers[0], so all of them depend on the gauge layout built in
 * InitializeComponent.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.ComponentModel;
using System.Windows.Forms;
using System.Threading;
using Infragistics.UltraGauge.Resources;

namespace WinGaugeSamplesExplorerCS.Samples.Radial
{
	public class RadialResponse : System.Windows.Forms.Form
	{
		private Infragistics.Win.Misc.UltraLabel ultraLabel1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel2;
        private Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge1;
        /// <summary>
        /// Enabled in InitializeComponent with no Interval set, so it ticks at the control's
        /// default interval.
        /// </summary>
        private System.Windows.Forms.Timer timer1;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor refreshRateEditor;
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
        private System.Windows.Forms.Panel panel1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel3;
        private System.Windows.Forms.Panel panel3;
        private Infragistics.Win.UltraWinEditors.UltraNumericEditor ultraNumericEditor1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel8;
        private System.Windows.Forms.Panel panel2;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor responseTimeEditor;
        private Infragistics.Win.Misc.UltraLabel ultraLabel6;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor responseEnabled;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

        public RadialResponse()
		{
			InitializeComponent();
		}

		#region Windows Form Designer generated code
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RadialResponse));
            Infragistics.UltraGauge.Resources.RadialGauge radialGauge1 = new Infragistics.UltraGauge.Resources.RadialGauge();
            Infragistics.UltraGauge.Resources.RadialGradientBrushElement radialGradientBrushElement1 = new Infragistics.UltraGauge.Resources.RadialGradientBrushElement();
            Infragistics.UltraGauge.Resources.RadialGaugeScale radialGaugeScale1 = new Infragistics.UltraGauge.Resources.RadialGaugeScale();
            Infragistics.UltraGauge.Resources.NumericAxis numericAxis1 = new Infragistics.UltraGauge.Resources.NumericAxis();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement1 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement2 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.RadialGaugeNeedle radialGaugeNeedle1 = new Infragistics.UltraGauge.Resources.RadialGaugeNeedle();
            Infragistics.UltraGauge.Resources.RadialGradientBrushElement radialGradientBrushElement2 = new Infragistics.UltraGauge.Resources.RadialGradientBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement3 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SimpleGradientBrushElement simpleGradientBrushElement1 = new Infragistics.UltraGauge.Resources.SimpleGradientBrushElement();
            this.ultraGauge1 = new Infragistics.Win.UltraWinGauge.UltraGauge();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.timer1 = new System.Windows.Forms.Timer(this.components);
            this.refreshRateEditor = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
            this.responseEnabled = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.panel3 = new System.Windows.Forms.Panel();
            this.ultraNumericEditor1 = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.ultraLabel8 = new Infragistics.Win.Misc.UltraLabel();
            this.panel2 = new System.Windows.Forms.Panel();
            this.responseTimeEditor = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraLabel6 = new Infragistics.Win.Misc.UltraLabel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
            ((System.ComponentModel.ISupportInitialize)(this.refreshRateEditor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
            this.ultraGroupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.responseEnabled)).BeginInit();
            this.panel3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor1)).BeginInit();
            this.panel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.responseTimeEditor)).BeginInit();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // ultraGauge1
            resources.ApplyResources(this.ultraGauge1, "ultraGauge1");
            radialGradientBrushElement1.CenterColor = System.Drawing.Color.WhiteSmoke;
            radialGradientBrushElement1.CenterPoint = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement1.CenterPoint")));
            radialGradientBrushElement1.FocusScales = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement1.FocusScales")));
            radialGradientBrushElement1.SurroundColor = System.Drawing.Color.MidnightBlue;
            radialGauge1.Dial.BrushElements.Add(radialGradientBrushElement1);
            radialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black;
            numericAxis1.EndValue = 100D;
            numericAxis1.TickmarkInterval = 10D;
            radialGaugeScale1.Axes.Add(numericAxis1);
            radialGaugeScale1.EndAngle = 450D;
            solidFillBrushElement1.Color = System.Drawing.Color.White;
            radialGaugeScale1.Labels.BrushElements.Add(solidFillBrushElement1);
            radialGaugeScale1.Labels.Font = new System.Drawing.Font("Arial", 40F);
            radialGaugeScale1.Labels.PreTerminal = 1D;
            solidFillBrushElement2.Color = System.Drawing.Color.Black;
            radialGaugeScale1.Labels.Shadow.BrushElements.Add(solidFillBrushElement2);
            radialGaugeScale1.Labels.Shadow.Depth = 1;
            radialGaugeScale1.Labels.SpanMaximum = 20D;
            radialGaugeNeedle1.AllowDrag = true;
            radialGradientBrushElement2.CenterPoint = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement2.CenterPoint")));
            radialGradientBrushElement2.FocusScales = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement2.FocusScales")));
            radialGaugeNeedle1.Anchor.BrushElements.Add(radialGradientBrushElement2);
            radialGaugeNeedle1.Anchor.StrokeElement.Color = System.Drawing.Color.MidnightBlue;
            radialGaugeNeedle1.BackAnchor.BrushElements.Add(solidFillBrushElement3);
            simpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(((int)(((byte)(150)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(0)))));
            simpleGradientBrushElement1.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.VerticalCenter;
            simpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(((int)(((byte)(150)))), ((int)(((byte)(150)))), ((int)(((byte)(150)))), ((int)(((byte)(0)))));
            radialGaugeNeedle1.BrushElements.Add(simpleGradientBrushElement1);
            radialGaugeNeedle1.MidWidth = 15D;
            radialGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Black;
            radialGaugeNeedle1.Value = 2.3D;
            radialGaugeScale1.Markers.Add(radialGaugeNeedle1);
            radialGaugeScale1.StartAngle = 90D;
            radialGauge1.Scales.Add(radialGaugeScale1);
            this.ultraGauge1.Gauges.Add(radialGauge1);
            this.ultraGauge1.Name = "ultraGauge1";
            // ultraLabel1
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            this.ultraLabel1.Name = "ultraLabel1";
            // ultraLabel2
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            // timer1
            this.timer1.Enabled = true;
            this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
            // refreshRateEditor
            resources.ApplyResources(this.refreshRateEditor, "refreshRateEditor");
            this.refreshRateEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            valueListItem1.DataValue = "ValueListItem0";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            valueListItem3.DataValue = "ValueListItem2";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            this.refreshRateEditor.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3});
            this.refreshRateEditor.Name = "refreshRateEditor";
            this.refreshRateEditor.SelectionChanged += new System.EventHandler(this.refreshRateEditor_ValueChanged);
            // ultraGroupBox1
            this.ultraGroupBox1.Controls.Add(this.responseEnabled);
            this.ultraGroupBox1.Controls.Add(this.panel3);
            this.ultraGroupBox1.Controls.Add(this.panel2);
            this.ultraGroupBox1.Controls.Add(this.panel1);
            resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
            this.ultraGroupBox1.Name = "ultraGroupBox1";
            // responseEnabled
            this.responseEnabled.Checked = true;
            this.responseEnabled.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.responseEnabled, "responseEnabled");
            this.responseEnabled.Name = "responseEnabled";
            this.responseEnabled.CheckedChanged += new System.EventHandler(this.responseEnabled_CheckedChanged);
            // panel3
            this.panel3.Controls.Add(this.ultraNumericEditor1);
            this.panel3.Controls.Add(this.ultraLabel8);
            resources.ApplyResources(this.panel3, "panel3");
            this.panel3.Name = "panel3";
            // ultraNumericEditor1
            resources.ApplyResources(this.ultraNumericEditor1, "ultraNumericEditor1");
            this.ultraNumericEditor1.Name = "ultraNumericEditor1";
            this.ultraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double;
            this.ultraNumericEditor1.ValueChanged += new System.EventHandler(this.ultraNumericEditor1_ValueChanged);
            // ultraLabel8
            resources.ApplyResources(this.ultraLabel8, "ultraLabel8");
            this.ultraLabel8.Name = "ultraLabel8";
            // panel2
            this.panel2.Controls.Add(this.responseTimeEditor);
            this.panel2.Controls.Add(this.ultraLabel6);
            resources.ApplyResources(this.panel2, "panel2");
            this.panel2.Name = "panel2";
            // responseTimeEditor
            resources.ApplyResources(this.responseTimeEditor, "responseTimeEditor");
            this.responseTimeEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem6 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem7 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem8 = new Infragistics.Win.ValueListItem();
            valueListItem4.DataValue = "ValueListItem2";
            resources.ApplyResources(valueListItem4, "valueListItem4");
            valueListItem4.ForceApplyResources = "";
            valueListItem5.DataValue = "ValueListItem3";
            resources.ApplyResources(valueListItem5, "valueListItem5");
            valueListItem5.ForceApplyResources = "";
            valueListItem6.DataValue = "ValueListItem0";
            resources.ApplyResources(valueListItem6, "valueListItem6");
            valueListItem6.ForceApplyResources = "";
            valueListItem7.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem7, "valueListItem7");
            valueListItem7.ForceApplyResources = "";
            valueListItem8.DataValue = "ValueListItem4";
            resources.ApplyResources(valueListItem8, "valueListItem8");
            valueListItem8.ForceApplyResources = "";
            this.responseTimeEditor.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem4,
            valueListItem5,
            valueListItem6,
            valueListItem7,
            valueListItem8});
            this.responseTimeEditor.Name = "responseTimeEditor";
            this.responseTimeEditor.SelectionChanged += new System.EventHandler(this.responseTimeEditor_ValueChanged);
            // ultraLabel6
            resources.ApplyResources(this.ultraLabel6, "ultraLabel6");
            this.ultraLabel6.Name = "ultraLabel6";
            // panel1
            this.panel1.Controls.Add(this.refreshRateEditor);
            this.panel1.Controls.Add(this.ultraLabel3);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // ultraLabel3
            resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
            this.ultraLabel3.Name = "ultraLabel3";
            // RadialResponse
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.ultraGauge1);
            this.Controls.Add(this.ultraGroupBox1);
            this.Controls.Add(this.ultraLabel2);
            this.Controls.Add(this.ultraLabel1);
            this.Name = "RadialResponse";
            this.Load += new System.EventHandler(this.RadialResponse_Load);
            ((System.ComponentModel.ISupportInitialize)(this.refreshRateEditor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
            this.ultraGroupBox1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.responseEnabled)).EndInit();
            this.panel3.ResumeLayout(false);
            this.panel3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor1)).EndInit();
            this.panel2.ResumeLayout(false);
            this.panel2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.responseTimeEditor)).EndInit();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.ResumeLayout(false);

		}
		#endregion

        /// <summary>
        /// Value is overwritten on every tick, so a drag of the needle (AllowDrag is true) lasts
        /// only until the next tick.
        /// </summary>
        private void timer1_Tick(object sender, System.EventArgs e)
        {
            RadialGaugeNeedle needle = (ultraGauge1.Gauges[0] as RadialGauge).Scales[0].Markers[0] as RadialGaugeNeedle;

            needle.Value = Util.CpuUsage();

            this.ultraLabel2.Text = Properties.Resources.CurrentNeedleValue + needle.Value.ToString();
        }

        private void RadialResponse_Load(object sender, System.EventArgs e)
        {
            // In the handlers below, index 0 maps to a 100 ms refresh rate and index 4 maps to a
            // 10 s response time.
            this.refreshRateEditor.SelectedIndex = 0;
            this.responseTimeEditor.SelectedIndex = 4;
            // The numeric editor's handler passes this value on as Response.StaticGain.
            this.ultraNumericEditor1.Value = 1d;
            (ultraGauge1.Gauges[0] as RadialGauge).Scales[0].Markers[0].Response.Enabled = true;
        }

        private void refreshRateEditor_ValueChanged(object sender, System.EventArgs e)
        {
            RadialGaugeNeedle needle = (ultraGauge1.Gauges[0] as RadialGauge).Scales[0].Markers[0] as RadialGaugeNeedle;

            // Indexes 0, 1 and 2 give 100 ms, 500 ms and 1 s. Any other index, including -1 when
            // nothing is selected, leaves RefreshRate unchanged.
            switch (this.refreshRateEditor.SelectedIndex)
            {
                case 0:
                    needle.Response.RefreshRate = new TimeSpan(0, 0, 0, 0, 100);
                    break;
                case 1:
                    needle.Response.RefreshRate = new TimeSpan(0, 0, 0, 0, 500);
                    break;
                case 2:
                    needle.Response.RefreshRate = new TimeSpan(0, 0, 0, 1, 0);
                    break;
            }
        }

        private void responseTimeEditor_ValueChanged(object sender, System.EventArgs e)
        {
            RadialGaugeNeedle needle = (ultraGauge1.Gauges[0] as RadialGauge).Scales[0].Markers[0] as RadialGaugeNeedle;
            
            // The switch keys on the item's position rather than its DataValue string, so
            // reordering the items changes which time each one sets. Indexes 0 to 4 give 100 ms,
            // 500 ms, 1 s, 5 s and 10 s.
            switch (this.responseTimeEditor.SelectedIndex)
            {
                case 0:
                    needle.Response.ResponseTime = new TimeSpan(0, 0, 0, 0, 100);
                    break;
                case 1:
                    needle.Response.ResponseTime = new TimeSpan(0, 0, 0, 0, 500);
                    break;
                case 2:
                    needle.Response.ResponseTime = new TimeSpan(0, 0, 0, 1, 0);
                    break;
                case 3:
                    needle.Response.ResponseTime = new TimeSpan(0, 0, 0, 5, 0);
                    break;
                case 4:
                    needle.Response.ResponseTime = new TimeSpan(0, 0, 0, 10, 0);
                    break;            
            }
        }

        /// <summary>
        /// The cast unboxes Value as a double, which matches the editor's Double NumericType. A
        /// null Value would throw here.
        /// </summary>
        private void ultraNumericEditor1_ValueChanged(object sender, System.EventArgs e)
        {
            ((ultraGauge1.Gauges[0] as RadialGauge).Scales[0].Markers[0] as RadialGaugeNeedle).Response.StaticGain = (double)this.ultraNumericEditor1.Value;
        }

        /// <summary>
        /// Load also sets Enabled to true, which matches this box's initial Checked state.
        /// </summary>
        private void responseEnabled_CheckedChanged(object sender, System.EventArgs e)
        {
            ((ultraGauge1.Gauges[0] as RadialGauge).Scales[0].Markers[0] as RadialGaugeNeedle).Response.Enabled = this.responseEnabled.Checked;
        }
	}
}
