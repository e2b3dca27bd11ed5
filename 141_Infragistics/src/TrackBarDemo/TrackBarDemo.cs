/*
 * Shows a rectangle in a picture box and lets track bars change its width, height, hue,
 * saturation, brightness and the spacing of a grid drawn over it. The constructor builds the
 * controls, and the Load handler runs InitializeForm and then attaches the ValueChanged handlers.
 * Each handler goes to UpdateRectangle or UpdateColors, which refresh the labels and invalidate
 * the picture box, so pictureBox1_Paint redraws from the current track bar values and
 * _rectangleColor. The scale track bar's ValueObjectChanging handler adjusts the proposed value
 * before it is applied. Main loads a style library when it is found and then runs the form.
 */
namespace TrackBarDemo
{
    using System;
    using System.Drawing;
    using System.IO;
    using System.Windows.Forms;

    using Infragistics.Win.UltraWinEditors;

    /// <summary>
    /// TrackBarDemo form.
    /// </summary>
    public partial class TrackBarDemo : Form
    {
        /// <summary>
        /// Fill color computed by UpdateColors from the three color track bars and read only when
        /// painting.
        /// </summary>
        private Color _rectangleColor;
        /// <summary>
        /// Draw filters created in InitializeColorTrackBars; UpdateColors pushes the current hue
        /// into the saturation and brightness filters but not into this one.
        /// </summary>
        private ColorTrackBarDrawFilter _colorTrackBarDrawFilterHue;
        private ColorTrackBarDrawFilter _colorTrackBarDrawFilterSaturation;
        private ColorTrackBarDrawFilter _colorTrackBarDrawFilterBrightness;

        /// <summary>
        /// Initializes a new instance of the <see cref="TrackBarDemo"/> class.
        /// </summary>
        public TrackBarDemo()
        {
            this.InitializeComponent();
            this.Load += new EventHandler(this.Form1Load);
        }

        /// <summary>
        /// Handles the Form1Load.
        /// </summary>
        /// <param name="sender">The sender.</param>
        /// <param name="e">The <see cref="EventArgs" /> instance containing the event data.</param>
        private void Form1Load(object sender, EventArgs e)
        {
            // Runs before any ValueChanged handler is attached, so the initial Value assignments
            // in InitializeForm call no handler; it calls UpdateRectangle and UpdateColors itself
            // instead.
            this.InitializeForm();

            this.pictureBox1.Paint += new PaintEventHandler(this.pictureBox1_Paint);
            
            this.utbRectWidth.ValueChanged += new EventHandler(this.utbRectWidth_ValueChanged);
            this.utbRectHeight.ValueChanged += new EventHandler(this.utbRectHeight_ValueChanged);

            this.utbHue.ValueChanged += new EventHandler(this.utbHue_ValueChanged);
            this.utbSaturation.ValueChanged += new EventHandler(this.utbSaturation_ValueChanged);
            this.utbBrightness.ValueChanged += new EventHandler(this.utbBrightness_ValueChanged);
                        
            this.utbScale.ValueChanged += new EventHandler(this.utbScale_ValueChanged);
            // This event lets the handler rewrite e.NewValue before the scale value changes.
            this.utbScale.ValueObjectChanging += new TrackBarValueChangingEventHandler(this.utbScale_ValueObjectChanging);
        }

        /// <summary>
        /// Handles the Paint event of the pictureBox1 control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="PaintEventArgs"/> instance containing the event data.</param>
        private void pictureBox1_Paint(object sender, PaintEventArgs e)
        {
            PictureBox pictureBox = sender as PictureBox;

            int rectWidth = this.GetRectangleWidth();
            // Height is inverted: it is MaxValue minus Value, so a Value of 0 on a 200-pixel range
            // gives a 200-pixel-tall rectangle.
            int rectHeight = this.GetRectangleHeight();

            if (pictureBox != null)
            {
                // Centers the rectangle; a 300-pixel box with a 100-pixel rectangle gives rectX =
                // 100, and an odd difference is truncated by integer division.
                int rectX = (pictureBox.Width - rectWidth) / 2;
                int rectY = (pictureBox.Height - rectHeight) / 2;

                Rectangle rectangle = new Rectangle(rectX, rectY, rectWidth, rectHeight);

                using (Brush brush = new SolidBrush(this._rectangleColor))
                {
                    e.Graphics.FillRectangle(brush, rectangle);
                }

                // draw scale
                float scale = this.utbScale.Value / 100.0f;
                // Grid spacing is 10 pixels at 100%, 1 at 10% and 50 at 500%; the floor of 1 keeps
                // the loops advancing even if the product rounds to 0.
                int pen = Math.Max((int)(10 * scale), 1);

                // Vertical lines start at the left edge and stop before the last column, so a
                // zero-width rectangle gets no lines.
                for (int i = rectangle.X; i < rectangle.Right - 1; i += pen)
                {
                    e.Graphics.DrawLine(Pens.Black, i, rectangle.Y, i, rectangle.Bottom - 1);
                }

                // Horizontal lines use the same spacing, starting at the top edge and stopping
                // before the last row.
                for (int i = rectangle.Y; i < rectangle.Bottom - 1; i += pen)
                {
                    e.Graphics.DrawLine(Pens.Black, rectangle.X, i, rectangle.Right - 1, i);
                }
            }
        }

        /// <summary>
        /// Handles the ValueChanged event of the utbRectWidth control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
        private void utbRectWidth_ValueChanged(object sender, EventArgs e)
        {
            // Every sizing, color and scale handler only delegates; the redraw itself happens in
            // pictureBox1_Paint after Invalidate.
            this.UpdateRectangle();
        }

        /// <summary>
        /// Handles the ValueChanged event of the utbRectHeight control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
        private void utbRectHeight_ValueChanged(object sender, EventArgs e)
        {
            this.UpdateRectangle();
        }

        /// <summary>
        /// Handles the HueChanged event.
        /// </summary>
        /// <param name="sender">The sender.</param>
        /// <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
        private void utbHue_ValueChanged(object sender, EventArgs e)
        {
            this.UpdateColors();
        }

        /// <summary>
        /// Handles the SaturationChanged event.
        /// </summary>
        /// <param name="sender">The sender.</param>
        /// <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
        private void utbSaturation_ValueChanged(object sender, EventArgs e)
        {
            this.UpdateColors();
        }

        /// <summary>
        /// Handles the BrightnessChanged event.
        /// </summary>
        /// <param name="sender">The sender.</param>
        /// <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
        private void utbBrightness_ValueChanged(object sender, EventArgs e)
        {
            this.UpdateColors();
        }

        /// <summary>
        /// Handles the ValueChanged event of the utbScale control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
        private void utbScale_ValueChanged(object sender, EventArgs e)
        {
            this.UpdateRectangle();
        }

        /// <summary>
        /// Handles the ValueObjectChanging event of the utbScale control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="TrackBarValueChangingEventArgs"/> instance containing the event data.</param>
        private void utbScale_ValueObjectChanging(object sender, TrackBarValueChangingEventArgs e)
        {
            int value;
            TrackBarActionSource source = e.Source;
            // Three cases: increment or decrement buttons snap to a multiple of 10, a click on the
            // track between 90 and 140 snaps to 100, and every other source keeps its proposed
            // value.
            if (source != TrackBarActionSource.IncrementButton && source != TrackBarActionSource.DecrementButton)
            {
                if (source == TrackBarActionSource.MouseClickOnTrack)
                {
                    value = (int)e.NewValue;
                    if (value >= 90 && value <= 140)
                    {
                        // The window is uneven around the 100 midpoint: 90 through 140 inclusive
                        // snap, 89 and 141 do not.
                        e.NewValue = 100;
                        return;
                    }
                }
            }
            else
            {
                value = (int)e.NewValue;

                // Values already on a multiple of 10 pass through unchanged.
                if (value % 10 != 0)
                {
                    if (e.Source == TrackBarActionSource.IncrementButton)
                    {
                        // Adding 10 before truncating rounds increments up and decrements down:
                        // 105 from the increment button becomes 110, and 95 from the decrement
                        // button becomes 90.
                        value = value + 10;
                    }

                    value = value / 10 * 10;
                    e.NewValue = value;
                }
            }
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true to release both managed and unmanaged resources; false to release only unmanaged resources.</param>
        protected override void Dispose(bool disposing)
        {
            // components owns ultraFormManager1, which was created with it, so disposing the
            // container releases the form manager.
            if (disposing && this.components != null)
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TrackBarDemo));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.lblRectWidth = new Infragistics.Win.Misc.UltraLabel();
            this.lblRectHeight = new Infragistics.Win.Misc.UltraLabel();
            this.utbRectHeight = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.utbRectWidth = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.lblScale = new Infragistics.Win.Misc.UltraLabel();
            this.lblBrightness = new Infragistics.Win.Misc.UltraLabel();
            this.utbScale = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblSaturation = new Infragistics.Win.Misc.UltraLabel();
            this.lblHue = new Infragistics.Win.Misc.UltraLabel();
            this.utbBrightness = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.utbSaturation = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.utbHue = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbRectHeight)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbRectWidth)).BeginInit();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbScale)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbBrightness)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbSaturation)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbHue)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // _CardView_UltraFormManager_Dock_Area_Left
            // 
            this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left");
            this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
            // 
            // _CardView_UltraFormManager_Dock_Area_Right
            // 
            this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
            this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right");
            this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
            // 
            // _CardView_UltraFormManager_Dock_Area_Top
            // 
            this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
            this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top");
            this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
            // 
            // _CardView_UltraFormManager_Dock_Area_Bottom
            // 
            this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
            this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom");
            this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
            // 
            // MainPanel
            // 
            // 
            // MainPanel.ClientArea
            // 
            this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterRight);
            this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
            this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
            resources.ApplyResources(this.MainPanel, "MainPanel");
            this.MainPanel.Name = "MainPanel";
            // 
            // PanelCenter
            // 
            this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelCenter.ClientArea
            // 
            this.PanelCenter.ClientArea.Controls.Add(this.pictureBox1);
            this.PanelCenter.ClientArea.Controls.Add(this.lblRectWidth);
            this.PanelCenter.ClientArea.Controls.Add(this.lblRectHeight);
            this.PanelCenter.ClientArea.Controls.Add(this.utbRectHeight);
            this.PanelCenter.ClientArea.Controls.Add(this.utbRectWidth);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // pictureBox1
            // 
            this.pictureBox1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.pictureBox1, "pictureBox1");
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.TabStop = false;
            // 
            // lblRectWidth
            // 
            resources.ApplyResources(this.lblRectWidth, "lblRectWidth");
            this.lblRectWidth.Name = "lblRectWidth";
            // 
            // lblRectHeight
            // 
            resources.ApplyResources(this.lblRectHeight, "lblRectHeight");
            this.lblRectHeight.Name = "lblRectHeight";
            // 
            // utbRectHeight
            // 
            resources.ApplyResources(this.utbRectHeight, "utbRectHeight");
            this.utbRectHeight.Name = "utbRectHeight";
            this.utbRectHeight.Orientation = System.Windows.Forms.Orientation.Vertical;
            // 
            // utbRectWidth
            // 
            resources.ApplyResources(this.utbRectWidth, "utbRectWidth");
            this.utbRectWidth.Name = "utbRectWidth";
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 250;
            // 
            // PanelRight
            // 
            this.PanelRight.AutoScroll = true;
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.lblScale);
            this.PanelRight.ClientArea.Controls.Add(this.lblBrightness);
            this.PanelRight.ClientArea.Controls.Add(this.utbScale);
            this.PanelRight.ClientArea.Controls.Add(this.lblSaturation);
            this.PanelRight.ClientArea.Controls.Add(this.lblHue);
            this.PanelRight.ClientArea.Controls.Add(this.utbBrightness);
            this.PanelRight.ClientArea.Controls.Add(this.utbSaturation);
            this.PanelRight.ClientArea.Controls.Add(this.utbHue);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // lblScale
            // 
            resources.ApplyResources(this.lblScale, "lblScale");
            this.lblScale.Name = "lblScale";
            // 
            // lblBrightness
            // 
            resources.ApplyResources(this.lblBrightness, "lblBrightness");
            this.lblBrightness.Name = "lblBrightness";
            // 
            // utbScale
            // 
            resources.ApplyResources(this.utbScale, "utbScale");
            this.utbScale.Name = "utbScale";
            // 
            // lblSaturation
            // 
            resources.ApplyResources(this.lblSaturation, "lblSaturation");
            this.lblSaturation.Name = "lblSaturation";
            // 
            // lblHue
            // 
            resources.ApplyResources(this.lblHue, "lblHue");
            this.lblHue.Name = "lblHue";
            // 
            // utbBrightness
            // 
            resources.ApplyResources(this.utbBrightness, "utbBrightness");
            this.utbBrightness.Name = "utbBrightness";
            // 
            // utbSaturation
            // 
            resources.ApplyResources(this.utbSaturation, "utbSaturation");
            this.utbSaturation.Name = "utbSaturation";
            // 
            // utbHue
            // 
            resources.ApplyResources(this.utbHue, "utbHue");
            this.utbHue.Name = "utbHue";
            // 
            // SplitterTop
            // 
            this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 100;
            // 
            // PanelTop
            // 
            this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelTop.ClientArea
            // 
            this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
            resources.ApplyResources(this.PanelTop, "PanelTop");
            this.PanelTop.Name = "PanelTop";
            this.PanelTop.Tag = "Top";
            // 
            // sampleInfo
            // 
            this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.sampleInfo, "sampleInfo");
            this.sampleInfo.Name = "sampleInfo";
            this.sampleInfo.SampleCodeCSharp = "";
            this.sampleInfo.SampleCodeVBasic = "";
            this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
            this.sampleInfo.SampleTitle = "Code Sample Viewer";
            // 
            // TrackBarDemo
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "TrackBarDemo";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ClientArea.PerformLayout();
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbRectHeight)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbRectWidth)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.utbScale)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbBrightness)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbSaturation)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbHue)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

        }
    }

    /// <summary>
    /// Sample application for invoking some sample window
    /// when TrackBarDemo.exe is invoked.
    /// </summary>
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            // The stream is disposed by the using block; when no theme is found, the application
            // starts with the default styling.
            using (Stream stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", null))
            {
                if (stream != null)
                {
                    Infragistics.Win.AppStyling.StyleManager.Load(stream);
                }
            }

            // These calls run before the form is constructed, as WinForms requires for
            // SetCompatibleTextRenderingDefault.
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new TrackBarDemo());
        }
    }
}
