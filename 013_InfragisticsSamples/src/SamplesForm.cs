/*
 * Shows a radial gauge that jumps to a random value on a timer, with two track bars that tune the
 * animation. On load, the form fills in its captions, builds the gauge in the centre panel and
 * starts the timer. Only then are the track bars' ranges set and their handlers attached, because
 * both handlers use the gauge and the timer. Each track bar value is multiplied by 100 to give
 * milliseconds.
 */
using System.Media;
using System.Windows.Forms;
using Infragistics.Extension;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.Misc;
using System;
using Infragistics.Win.DataVisualization;
namespace Infragistics.Samples
{
    public partial class SamplesForm : Form
    {
		private readonly Random _rnd = new Random();
		private System.Windows.Forms.Timer timer;
		protected UltraRadialGauge ultraRadialGauge;
		/// <summary>
        /// Initializer
        /// </summary>
        public SamplesForm()
        {
            this.InitializeComponent();
            this.Load += new EventHandler(SamplesForm_Load);
        }
        /// <summary>
        /// Form Load Event: Initialize Controls
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        void SamplesForm_Load(object sender, EventArgs e)
		{
            this.InitializeForm();

			// The gauge is centred using the panel's size at load time; with no anchor it keeps
			// its relative position as the panel resizes.
			ultraRadialGauge = CreateUltraRadialGauge();
			PanelCenter.ClientArea.Controls.Add(ultraRadialGauge);

			this.InitializeTimer();

			// The handlers are attached after these values are set, so setting them changes
			// nothing. The starting values of 15 and 30 already match the 1500 ms duration and the
			// 3000 ms interval set in code.
			utbTransitionDuration.MinValue = 0;
			utbTransitionDuration.MaxValue = 20;
			utbTransitionDuration.Value = 15;
			utbValueChangeInterval.MinValue = 5;
			utbValueChangeInterval.MaxValue = 50;
			utbValueChangeInterval.Value = 30;

			utbTransitionDuration.ValueChanged += utbTransitionDuration_ValueChanged;
			utbValueChangeInterval.ValueChanged += utbValueChangeInterval_ValueChanged;
		}
		private void Timer_Tick(object sender, EventArgs e)
		{
			// Next's upper bound is exclusive, so values run from 20 to 69.
			ultraRadialGauge.Value = Convert.ToDouble(_rnd.Next(20, 70));
		}
		private void utbTransitionDuration_ValueChanged(object sender, EventArgs e)
		{
			var track = (UltraTrackBar)sender;
			// For example, 15 gives 1500 ms and 0 gives 0.
			ultraRadialGauge.TransitionDuration = track.Value * 100;
		}
		private void utbValueChangeInterval_ValueChanged(object sender, EventArgs e)
		{
			var track = (UltraTrackBar)sender;
			// The minimum of 5 keeps Interval at 500 ms or more, and a Windows Forms timer rejects
			// zero. The maximum of 50 gives 5000 ms.
			timer.Interval = track.Value * 100;
		}
		#region InitializeForm

		/// <summary>
        /// Set Form's properties
        /// </summary>
        public void InitializeForm()
        {
            //  Set Form and Product Title
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            //  Splitter Images
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            //  Sample Informations
            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Infragistics.Samples.Properties.Resources.CodeViewer;

            //  CodeViewer       
            this.sampleInfo.CodeViewerFilePathCS = Infragistics.Samples.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
        }
		#endregion

		private UltraRadialGauge CreateUltraRadialGauge()
        {
            var gauge = new UltraRadialGauge();
			gauge.Left = (PanelCenter.Width - gauge.Width) / 2;
			gauge.Top = (PanelCenter.Height - gauge.Height) / 2;
			gauge.TransitionDuration = 1500;
			gauge.Anchor = AnchorStyles.None;
            return gauge;
		}

		private void InitializeTimer()
		{
			timer = new System.Windows.Forms.Timer();
			timer.Tick += Timer_Tick;
			timer.Interval = 3000;
			timer.Start();
		}
	}
}
