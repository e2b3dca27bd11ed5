namespace TrackBarDemo
{
    using System.Windows.Forms;
    using Infragistics.Extension;
    using Infragistics.Shared;
    using Infragistics.Win;
    using Infragistics.Win.AppStyling;
    using Infragistics.Win.Misc;
    using Infragistics.Win.UltraWinEditors;
    using Infragistics.Win.UltraWinForm;

    partial class TrackBarDemo
    {
        private System.ComponentModel.IContainer components;
        private UltraFormManager ultraFormManager1;
        private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
        private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
        private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
        private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        private Infragistics.Win.Misc.UltraSplitter SplitterTop;
        private Infragistics.Win.Misc.UltraPanel PanelTop;
        private Infragistics.Win.Misc.UltraSplitter SplitterRight;
        private Infragistics.Win.Misc.UltraPanel PanelRight;
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        private UltraTrackBar utbScale;
        private UltraTrackBar utbRectHeight;
        private UltraTrackBar utbRectWidth;
        private UltraTrackBar utbBrightness;
        private UltraTrackBar utbSaturation;
        private UltraTrackBar utbHue;
        private UltraLabel lblScale;
        private UltraLabel lblBrightness;
        private UltraLabel lblSaturation;
        private UltraLabel lblHue;
        private UltraLabel lblRectWidth;
        private UltraLabel lblRectHeight;
        private PictureBox pictureBox1;
        private Infragistics.Extension.SampleInfoControl sampleInfo;

        /// <summary>
        /// Initializes the form.
        /// </summary>
        public void InitializeForm()
        {
            this.ultraFormManager1.FormStyleSettings.Caption = global::TrackBarDemo.Properties.Resources.SampleTitle;

            System.Windows.Forms.FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight);

            this.sampleInfo.SampleDescription = global::TrackBarDemo.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = global::TrackBarDemo.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = global::TrackBarDemo.Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = global::TrackBarDemo.Properties.Resources.CodeViewerTitle;

            InitializeSizingTrackbars();
            InitializeColorTrackBars();
            InitializeScaleTrackbar();

            this.UpdateRectangle();
            this.UpdateColors();
        }

        /// <summary>
        /// Initializes the color track bars.
        /// </summary>
        private void InitializeColorTrackBars()
        {
            this._colorTrackBarDrawFilterHue = new ColorTrackBarDrawFilter(this.utbHue, ColorTrackBarDrawFilter.ColorProperty.Hue);
            this._colorTrackBarDrawFilterSaturation = new ColorTrackBarDrawFilter(this.utbSaturation, ColorTrackBarDrawFilter.ColorProperty.Saturation);
            this._colorTrackBarDrawFilterBrightness = new ColorTrackBarDrawFilter(this.utbBrightness, ColorTrackBarDrawFilter.ColorProperty.Brightness);

            this.utbHue.DrawFilter = this._colorTrackBarDrawFilterHue;
            this.utbSaturation.DrawFilter = this._colorTrackBarDrawFilterSaturation;
            this.utbBrightness.DrawFilter = this._colorTrackBarDrawFilterBrightness;

            this.utbHue.MinValue = 0;
            this.utbHue.MaxValue = 359;
            this.utbHue.Value = 0;

            this.utbSaturation.MinValue = 0;
            this.utbSaturation.MaxValue = 255;
            this.utbSaturation.Value = 255;

            this.utbBrightness.MinValue = 0;
            this.utbBrightness.MaxValue = 255;
            this.utbBrightness.Value = 128;

            this.InitializeColorTrackBar(utbHue);
            this.InitializeColorTrackBar(utbSaturation);
            this.InitializeColorTrackBar(utbBrightness);
        }

        /// <summary>
        /// Initializes the color track bar.
        /// </summary>
        /// <param name="ultraTrackBar">The track bar.</param>
        private void InitializeColorTrackBar(UltraTrackBar ultraTrackBar)
        {
            ultraTrackBar.TrackThickness = 11;                    
            ultraTrackBar.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.False;  
            ultraTrackBar.TrackClickAction = TrackClickAction.MoveToPosition;
        }

        /// <summary>
        /// Initializes the scale trackbar.
        /// </summary>
        private void InitializeScaleTrackbar()
        {
            this.utbScale.MinValue = 10;
            this.utbScale.MaxValue = 500;

            this.utbScale.MidpointSettings.Value = 100;
            this.utbScale.MidpointSettings.Visible = Infragistics.Win.DefaultableBoolean.True;

            this.utbScale.SmallChange = 10;
            this.utbScale.LargeChange = 10;

            // setting the scale parameters
            this.utbScale.TickmarkSettingsMinor.Frequency = 20;
            this.utbScale.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.True;
            this.utbScale.TickmarkSettingsMajor.Visible = Infragistics.Win.DefaultableBoolean.True;
            this.utbScale.TickmarkSettingsMajor.Frequency = 100;

            this.utbScale.Value = 100;
        }

        /// <summary>
        /// Initializes the sizing trackbars.
        /// </summary>
        private void InitializeSizingTrackbars()
        {
            this.utbRectWidth.MinValue = 0;
            this.utbRectWidth.MaxValue = this.pictureBox1.Width;
            this.utbRectWidth.Value = this.utbRectWidth.MaxValue;

            this.utbRectHeight.MinValue = 0;
            this.utbRectHeight.MaxValue = this.pictureBox1.Height;
            this.utbRectHeight.Value = 0;

            this.InitializeSizingTrackbar(this.utbRectWidth);
            this.InitializeSizingTrackbar(this.utbRectHeight);
        }

        /// <summary>
        /// Initializes the sizing track bar.
        /// </summary>
        /// <param name="ultraTrackBar">The track bar.</param>
        private void InitializeSizingTrackbar(UltraTrackBar ultraTrackBar)
        {
            ultraTrackBar.TickmarkSettingsMinor.Frequency = 10;
            ultraTrackBar.TickmarkSettingsMajor.Visible = Infragistics.Win.DefaultableBoolean.True;
            ultraTrackBar.TickmarkSettingsMajor.Frequency = 50;

            ultraTrackBar.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.True;
            ultraTrackBar.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.True;
        }

        /// <summary>
        /// Updates the colors.
        /// </summary>
        private void UpdateColors()
        {
            int hue = this.utbHue.Value;
            float saturation = this.utbSaturation.Value / 255.0f;
            float brightness = this.utbBrightness.Value / 255.0f;

            this._rectangleColor = XPItemColor.ColorFromHLS(hue, brightness, saturation);
            this._colorTrackBarDrawFilterBrightness.BaseHue = hue;
            this._colorTrackBarDrawFilterSaturation.BaseHue = hue;

            this.pictureBox1.Invalidate();

            this.lblHue.Text = string.Format("{0} = {1}", Properties.Resources.Hue, hue);
            this.lblSaturation.Text = string.Format("{0} = {1}", Properties.Resources.Saturation, saturation);
            this.lblBrightness.Text = string.Format("{0} = {1}", Properties.Resources.Brightness, brightness);
        }

        /// <summary>
        /// Updates the rectangle.
        /// </summary>
        private void UpdateRectangle()
        {
            this.pictureBox1.Invalidate();

            this.lblRectWidth.Text = string.Format("{0} = {1}", Properties.Resources.RectangleWidth, this.GetRectangleWidth());
            this.lblRectHeight.Text = string.Format("{0} = {1}", Properties.Resources.RectangleHeight, this.GetRectangleHeight());
            this.lblScale.Text = string.Format("{0} = {1}%", Properties.Resources.Scale, this.utbScale.Value);
        }

        /// <summary>
        /// Gets the width of the rectangle.
        /// </summary>
        /// <returns></returns>
        private int GetRectangleWidth()
        {
            return this.utbRectWidth.Value;
        }

        /// <summary>
        /// Gets the height of the rectangle.
        /// </summary>
        /// <returns></returns>
        private int GetRectangleHeight()
        {
            return this.utbRectHeight.MaxValue - this.utbRectHeight.Value;
        }    
    }
}
