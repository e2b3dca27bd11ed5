/*
 * Sets up a sample form that plays two animated images. A spinning loading indicator sits in the
 * tab strip and can be paused or resumed from two buttons. A logo animation is drawn as the grid's
 * background, and the grid rows fade in over its later frames. The static AnimatedImageManager
 * raises a frame event for every animated image, and the form's handler reacts only to the logo's
 * instance. A finished logo animation is suspended on its last frame and can be replayed from the
 * grid-animation button.
 */
using Infragistics.Extension;
using Infragistics.Samples.Resources.SamplesBrowser;
using Infragistics.Win;
using System;
using System.Drawing;
using System.Windows.Forms;
using @Infragistics.Samples.Properties;
namespace Infragistics.Samples
{
    /// <summary>
    /// Singleton draw filter that stops the grid from drawing its focus rectangle.
    /// </summary>
    public class NoFocusDrawFilter : IUIElementDrawFilter
    {
        private static NoFocusDrawFilter instance = null;
        private NoFocusDrawFilter()
        { }
        public static NoFocusDrawFilter Instance
        {
            get
            {
                if (instance == null)
                {
                    instance = new NoFocusDrawFilter();
                }
                return instance;
            }
        }
        /// <summary>
        /// Returning true marks the phase as handled, so the default focus drawing is skipped.
        /// </summary>
        bool IUIElementDrawFilter.DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
        {
            return true;
        }
        DrawPhase IUIElementDrawFilter.GetPhasesToFilter(ref UIElementDrawParams drawParams)
        {
            return DrawPhase.BeforeDrawFocus;
        }
    }
    public partial class SampleForm : Form
    {
        private Image igLogoAnimatedImage;
        private Image loadingAnimatedImage;
        private const int FADEINSTARTFRAME = 30;
        private bool restartAtFirstFrame = false;
        /// <summary>
        /// Cached so that every caller gets the same Image instance, because the frame handler
        /// compares images by reference.
        /// </summary>
        private Image IGLogoAnimatedImage
        {
            get
            {
                if (this.igLogoAnimatedImage == null)
                {
                    this.igLogoAnimatedImage = Properties.Resources.IGlogoAnimated;
                }
                return this.igLogoAnimatedImage;
            }
        }
        private Image LoadingAnimatedImage
        {
            get
            {
                if (this.loadingAnimatedImage == null)
                {
                    this.loadingAnimatedImage = Properties.Resources.LoadingIndicator;
                }
                return this.loadingAnimatedImage;
            }
        }
        public SampleForm()
        {
            InitializeComponent();
            // Register Form load event
            this.Load += new EventHandler(this.Form1Load);
        }
        private void Form1Load(object sender, EventArgs e)
        {
            // Actions which needs to be done at the Load event of the Form
            InitializeForm();
            // Register for buttons click events
            this.btnSuspend.Click += new EventHandler(this.btnSuspend_Click);
            this.btnResume.Click += new EventHandler(this.btnResume_Click);
            this.btnGridAnimation.Click += new EventHandler(this.btnGridAnimation_Click);
            AnimatedImageManager.ImageFrameChanged += new EventHandler<AnimatedImageManager.ImageFrameChangedEventArgs>(AnimatedImageManager_ImageFrameChanged);
        }
        private void AnimatedImageManager_ImageFrameChanged(object sender, AnimatedImageManager.ImageFrameChangedEventArgs e)
        {
            // The event fires for every animated image, the loading indicator included, so only
            // the cached logo instance goes on.
            if (e.Image != this.IGLogoAnimatedImage)
            {
                return;
            }
            // A replay was requested while the logo was still running. The frame is rewound and
            // the rows are hidden again, so with CurrentFrame at 0 the fade branch below is
            // skipped.
            if (restartAtFirstFrame)
            {
                restartAtFirstFrame = false;
                HideGridData();
                e.CurrentFrame = 0;
            }
            // The last frame leaves the rows fully opaque and freezes the logo.
            // RestartGridAnimation detects that frozen state.
            if (e.IsLastFrame)
            {
                this.ultraGrid1.DisplayLayout.Appearance.AlphaLevel = 255;
                e.SuspendAnimation = true;
            }
            else if (e.CurrentFrame >= FADEINSTARTFRAME)
            {
                // Alpha rises linearly from the start frame to the end. If FrameCount were 60,
                // frame 45 gives 15 × 8.5 = 127.5, cast to 127, while frame 30 gives 0, raised to
                // the floor of 1.
                this.ultraGrid1.DisplayLayout.Appearance.AlphaLevel = (short)Math.Max(1, ((e.CurrentFrame - FADEINSTARTFRAME) * (255f / (e.FrameCount - FADEINSTARTFRAME))));
            }
        }
        private void btnSuspend_Click(object sender, EventArgs e)
        {
            AnimatedImageManager.SuspendAnimation(this.LoadingAnimatedImage);
            UpdateButtonStates();
        }
        private void btnResume_Click(object sender, EventArgs e)
        {
            AnimatedImageManager.ResumeAnimation(this.LoadingAnimatedImage);
            UpdateButtonStates();
        }
        private void btnGridAnimation_Click(object sender, EventArgs e)
        {
            RestartGridAnimation();
        }
        /// <summary>
        /// Leaves the background logo fully visible and the rows almost invisible, so the fade-in
        /// starts from nothing.
        /// </summary>
        private void HideGridData()
        {
            this.ultraGrid1.DisplayLayout.Appearance.AlphaLevel = 1;
            this.ultraGrid1.DisplayLayout.Appearance.ImageBackgroundAlpha = Alpha.Opaque;
            this.ultraGrid1.DisplayLayout.Override.RowAppearance.BackColorAlpha = Alpha.Transparent;
        }
        private void InitializeForm()
        {
            // Set the sample title
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            // load splitter images from resource
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);
            this.sampleInfo.SampleDescription = SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.SampleTitle;
            UpdateButtonStates();
            this.ultraTabStripControl1.Appearance.Image = this.LoadingAnimatedImage;
            // Set up the logo background and hidden rows before binding data, so the rows never
            // appear at full strength.
            this.ultraGrid1.DrawFilter = NoFocusDrawFilter.Instance;
            this.ultraGrid1.DisplayLayout.Appearance.ImageBackground = this.IGLogoAnimatedImage;
            this.HideGridData();
            System.Data.DataSet ds = new System.Data.DataSet();
            // The path is relative to the working directory, and the first table in the XML
            // becomes the grid's rows.
            ds.ReadXml(@"..\Data\CountryData.xml");
            this.ultraGrid1.DataSource = ds.Tables[0];
        }
        private void RestartGridAnimation()
        {
            Image igLogoAnimatedImage = this.IGLogoAnimatedImage;
            // A suspended logo has already played to its end, so the rows are hidden and it is
            // resumed. Otherwise only the flag is set, and the next frame event rewinds it.
            if (AnimatedImageManager.IsImageAnimationSuspended(igLogoAnimatedImage))
            {
                this.HideGridData();
                AnimatedImageManager.ResumeAnimation(igLogoAnimatedImage);
            }
            else
            {
                restartAtFirstFrame = true;
            }
        }
        private void UpdateButtonStates()
        {
            // Exactly one of the two buttons is enabled. Focus moves to that one, because the
            // button just clicked has become disabled.
            bool animationSuspended = AnimatedImageManager.IsImageAnimationSuspended(this.LoadingAnimatedImage);
            this.btnSuspend.Enabled = !animationSuspended;
            this.btnResume.Enabled = animationSuspended;
            if (animationSuspended)
            {
                this.btnResume.Focus();
            }
            else
            {
                this.btnSuspend.Focus();
            }
        }
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
                // The manager's event is static, so unsubscribing releases its reference to this
                // form before the images it compares against are disposed.
                AnimatedImageManager.ImageFrameChanged -= new EventHandler<AnimatedImageManager.ImageFrameChangedEventArgs>(AnimatedImageManager_ImageFrameChanged);
                if (this.loadingAnimatedImage != null)
                {
                    this.loadingAnimatedImage.Dispose();
                    this.loadingAnimatedImage = null;
                }
                if (this.igLogoAnimatedImage != null)
                {
                    this.igLogoAnimatedImage.Dispose();
                    this.igLogoAnimatedImage = null;
                }
            }
            base.Dispose(disposing);
        }
    }
}
