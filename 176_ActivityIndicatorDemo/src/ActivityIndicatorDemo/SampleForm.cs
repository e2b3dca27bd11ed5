/*
 * Runs a demo form where the user reshapes an activity indicator while it runs. The constructor
 * builds the designer controls and attaches their event handlers. On Load, InitializeForm sets the
 * caption, the sample-info texts and the fonts. InitializeSampleControls then fills both combos
 * from enum values, sets trackbar ranges and starting values, and starts the animation. After
 * that, each editor's ValueChanged handler copies its value to one indicator property, and the
 * button toggles AnimationEnabled and its own caption. Any value the setup code changes raises
 * those same handlers, so the indicator and labels get their first settings through them.
 */
using System;
using System.Windows.Forms;
using Infragistics.Extension;
using Infragistics.Win;
using Infragistics.Win.AppStyling;
using ActivityIndicatorDemo.Resources.SamplesBrowser;

namespace ActivityIndicatorDemo
{
    public partial class SampleForm : System.Windows.Forms.Form
    {     


        #region Constructor
        
        /// <summary>
        /// Handlers are attached only after InitializeComponent, so the designer's property
        /// settings don't raise them. They are attached by the time Load runs
        /// InitializeSampleControls.
        /// </summary>
        public SampleForm()
        {
            InitializeComponent();
            this.Load += new System.EventHandler(Form1Load);
            this.btnStartStop.Click += new System.EventHandler(this.btnStartStop_Click);
            this.cmbMarqueeStyle.ValueChanged += new System.EventHandler(this.cmbMarqueeStyle_ValueChanged);
            this.utbMarqueeWidth.ValueChanged += new System.EventHandler(this.utbMarqueeWidth_ValueChanged);
            this.utbAnimationSpeed.ValueChanged += new System.EventHandler(this.utbAnimationSpeed_ValueChanged);
            this.txtInProgress.ValueChanged += new System.EventHandler(this.txtInProgress_ValueChanged);
            this.txtNotInProgress.ValueChanged += new System.EventHandler(this.txtNotInProgress_ValueChanged);
            this.cmbViewStyle.ValueChanged += new System.EventHandler(this.cmbViewStyle_ValueChanged);
        }
    
        #endregion //Constructor

        #region Private Methods

        #region InitializeForm

        /// <summary>
        /// Form1Load calls this before InitializeSampleControls. It sets captions, code-viewer
        /// paths and fonts, and of the indicator it changes only Font. Each control gets its own
        /// new 10-point generic sans-serif Font.
        /// </summary>
        public void InitializeForm()
        {
            ultraFormManager1.FormStyleSettings.Caption = ActivityIndicatorDemo.Properties.Resources.SampleTitle;
            FormManager.LoadImagesFor(this, SplitterTop, SplitterRight);

            this.sampleInfo.SampleDescription = SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = ActivityIndicatorDemo.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = ActivityIndicatorDemo.Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = ActivityIndicatorDemo.Properties.Resources.CodeViewerTitle;

            this.btnStartStop.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.lblAnimationSpeed.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.lblMarqueeStyle.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.lblAnimationSpeed.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.lblMarqueeWidth.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.lblViewStyle.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.txtInProgress.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.txtNotInProgress.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.cmbMarqueeStyle.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.cmbViewStyle.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.ultraActivityIndicator1.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
        }
        #endregion //InitializeForm

        #region Initialize Sample Controls

        private void InitializeSampleControls()
        {
            // The DataSource is the enum's value array, so each item's Value is a boxed enum
            // member, which the ValueChanged handler casts back directly.
            this.cmbMarqueeStyle.DataSource = Enum.GetValues(typeof(Infragistics.Win.UltraActivityIndicator.MarqueeAnimationStyle));
			this.cmbMarqueeStyle.Value = Infragistics.Win.UltraActivityIndicator.MarqueeAnimationStyle.Bounce;
            // SelectedIndex = 0 runs last, so the selection ends on the first array item.
            // Enum.GetValues orders that array by underlying value, and Bounce stays selected only
            // if it is that item.
            this.cmbMarqueeStyle.SelectedIndex = 0;

            this.cmbViewStyle.DataSource = Enum.GetValues(typeof(Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle));
            this.cmbViewStyle.SelectedIndex = 0;

            // Ranges are set before the starting values, so 70 is applied against the final
            // bounds: 0–200 for speed and 5–250 for marker width.
            this.utbAnimationSpeed.MinValue = 0;
            this.utbAnimationSpeed.MaxValue = 200;
            this.utbMarqueeWidth.MinValue = 5;
            this.utbMarqueeWidth.MaxValue = 250;

            // When these values differ from the current ones, the trackbar handlers push 70 to
            // AnimationSpeed and MarqueeMarkerWidth and rewrite both labels.
            this.utbAnimationSpeed.Value = 70;
            this.utbMarqueeWidth.Value = 70;

            // The texts are copied directly because these lines change no editor and so raise no
            // ValueChanged.
            this.ultraActivityIndicator1.AnimationEnabledText = this.txtInProgress.Text;
            this.ultraActivityIndicator1.Text = this.txtNotInProgress.Text;
            // Because the animation starts enabled, the first button click turns it off and sets
            // the caption to Button_Start.
            this.ultraActivityIndicator1.AnimationEnabled = true;
        }

        #endregion Initialize Sample Controls
    
        #region Form_Load
        
        private void Form1Load( object sender, System.EventArgs e )
        {
            // Both setup steps run on Load, not in the constructor, so the handlers they trigger
            // are already attached.
            this.InitializeForm();
            this.InitializeSampleControls();
        }
    
        #endregion Form_Load

        #region btnStartStop_Click

        private void btnStartStop_Click(object sender, System.EventArgs e)
        {
            // The toggle happens first and is then read back to pick the caption. True shows
            // Button_Stop and false shows Button_Start, so after each click the caption names what
            // the next click does.
            this.ultraActivityIndicator1.AnimationEnabled = !this.ultraActivityIndicator1.AnimationEnabled;
            this.btnStartStop.Text = (this.ultraActivityIndicator1.AnimationEnabled) ? ActivityIndicatorDemo.Properties.Resources.Button_Stop : ActivityIndicatorDemo.Properties.Resources.Button_Start;
        }
        #endregion //btnStartStop_Click

        #region cmbMarqueeStyle_ValueChanged

        private void cmbMarqueeStyle_ValueChanged(object sender, System.EventArgs e)
        {
            // This handler uses sender rather than the field, so it must only be attached to an
            // UltraComboEditor.
            Infragistics.Win.UltraWinEditors.UltraComboEditor comboBox = (Infragistics.Win.UltraWinEditors.UltraComboEditor)sender;

            // Value must be a boxed MarqueeAnimationStyle; the cast throws for null or any other
            // type.
            this.ultraActivityIndicator1.MarqueeAnimationStyle = (Infragistics.Win.UltraActivityIndicator.MarqueeAnimationStyle)comboBox.Value;
        }
        #endregion //cmbMarqueeStyle_ValueChanged

        #region utbMarqueeWidth_ValueChanged

        private void utbMarqueeWidth_ValueChanged(object sender, System.EventArgs e)
        {
            // The trackbar bounds keep the width within 5–250. The label becomes "<resource text>
            // = <value>", so 120 gives "… = 120".
            this.ultraActivityIndicator1.MarqueeMarkerWidth = this.utbMarqueeWidth.Value;
            this.lblMarqueeWidth.Text = string.Format("{0} = {1}", ActivityIndicatorDemo.Properties.Resources.Marquee_Marker_Width, this.utbMarqueeWidth.Value);
        
        }
        #endregion //utbMarqueeWidth_ValueChanged

        #region utbAnimationSpeed_ValueChanged

        private void utbAnimationSpeed_ValueChanged(object sender, System.EventArgs e)
        {
            // Speed stays within the trackbar's 0–200 range, and the label uses the same
            // "<resource text> = <value>" pattern.
            this.ultraActivityIndicator1.AnimationSpeed = this.utbAnimationSpeed.Value;
            this.lblAnimationSpeed.Text = string.Format("{0} = {1}", ActivityIndicatorDemo.Properties.Resources.Animation_Speed, this.utbAnimationSpeed.Value);

        }
        #endregion //utbAnimationSpeed_ValueChanged

        #region txtInProgress_ValueChanged

        private void txtInProgress_ValueChanged(object sender, System.EventArgs e)
        {
            // The null check keeps a null Text from reaching the indicator. An empty string still
            // passes and sets AnimationEnabledText to empty.
            if (this.txtInProgress.Text != null)
            {
                this.ultraActivityIndicator1.AnimationEnabledText = this.txtInProgress.Text;
            }
        }
        #endregion //txtInProgress_ValueChanged

        #region txtNotinProgress_ValueChanged

        private void txtNotInProgress_ValueChanged(object sender, System.EventArgs e)
        {
            // This is the same guard as above, for the text set through the indicator's Text
            // property.
            if (this.txtNotInProgress.Text != null)
            {
                this.ultraActivityIndicator1.Text = this.txtNotInProgress.Text;
            }
        }
        #endregion //txtNotInProgress_ValueChanged

        #region cmbViewStyle_ValueChanged

        private void cmbViewStyle_ValueChanged(object sender, System.EventArgs e)
        {
            // This handler reads the field instead of sender. Value must be a boxed
            // ActivityIndicatorViewStyle, or the cast throws.
            this.ultraActivityIndicator1.ViewStyle = (Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle)this.cmbViewStyle.Value;
        }
        #endregion //cmbViewStyle_ValueChanged
        
        #endregion Private Methods
    }
}
