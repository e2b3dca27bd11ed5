/*
 * Pairs a track bar with a caption label and a label that shows its current value. The caption and
 * the range, value and step properties pass straight through to the inner controls, so the track
 * bar holds all the numeric state. When the track bar reports a change, the value label is
 * refreshed and the change is raised again as this control's own ValueChanged, with this control
 * as sender.
 */
#region Using directives

using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Globalization;
using Infragistics.Win.UltraWinEditors;

#endregion

namespace RadialMenuProperties
{
    /// <summary>
    /// Double-clicking the control in the designer therefore wires up ValueChanged.
    /// </summary>
    [DefaultEvent("ValueChanged")]
    public class TrackBarWithLabel : UserControl
    {
        #region Members

        private IContainer components;
        private Label lblText;
        private Label lblValue;
        private UltraTrackBar ultraTrackBar1;

        #endregion // Members

        #region Constructor

        /// <summary>
        /// Initializes a new instance of the <see cref="TrackBarWithLabel"/> class.
        /// </summary>
        public TrackBarWithLabel()
        {
            InitializeComponent();
            // The handler is attached only after InitializeComponent sets Value to -1, so the
            // label is filled here to show the starting value.
            this.lblValue.Text = this.ultraTrackBar1.Value.ToString(CultureInfo.InvariantCulture);
        }

        #endregion // Constructor

        #region Properties

        [Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), EditorBrowsable(EditorBrowsableState.Always), Bindable(true)]
        public override string Text
        {
            get { return this.lblText.Text; }
            // The caption label and base.Text are kept equal, so the text reads the same through
            // either path.
            set { this.lblText.Text = value; base.Text = value; }
        }

        public int MinValue
        {
            get { return this.ultraTrackBar1.MinValue; }
            set { this.ultraTrackBar1.MinValue = value; }
        }

        public int MaxValue
        {
            get { return this.ultraTrackBar1.MaxValue; }
            set { this.ultraTrackBar1.MaxValue = value; }
        }

        public int Value
        {
            get { return this.ultraTrackBar1.Value; }
            // Writes go to the track bar, so any change it reports through ValueChanged also
            // refreshes the value label.
            set { this.ultraTrackBar1.Value = value; }
        }

        public int LargeChange
        {
            get { return this.ultraTrackBar1.LargeChange; }
            set { this.ultraTrackBar1.LargeChange = value; }
        }

        public int SmallChange
        {
            get { return this.ultraTrackBar1.SmallChange; }
            set { this.ultraTrackBar1.SmallChange = value; }
        }

        #endregion // Properties

        #region Event Handlers

        #region UltraTrackBar1_ValueChanged
        private void UltraTrackBar1ValueChanged(object sender, EventArgs e)
        {
            // Invariant culture keeps the label's digits and minus sign the same under every
            // locale, so -1 shows as "-1".
            this.lblValue.Text = this.ultraTrackBar1.Value.ToString(CultureInfo.InvariantCulture);

            // This code converts the ValueChanged event of the editor to our event.
            if (this.ValueChanged != null)
                this.ValueChanged(this, EventArgs.Empty);
        } 
        #endregion // UltraTrackBar1_ValueChanged

        #region ValueChanged
        /// <summary>
        /// Occurs when the track bar value changes.
        /// </summary>
        public event EventHandler ValueChanged;
        #endregion

        #endregion // Event Handlers

        #region Dispose

        protected override void Dispose(bool disposing)
        {
            // Nothing in InitializeComponent assigns components, so it may still be null here.
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        #endregion // Dispose

        #region InitializeComponent

        private void InitializeComponent()
        {
            ComponentResourceManager resources = new ComponentResourceManager(typeof(TrackBarWithLabel));
            this.lblText = new Label();
            this.lblValue = new Label();
            this.ultraTrackBar1 = new UltraTrackBar();
            ((ISupportInitialize)this.ultraTrackBar1).BeginInit();
            this.SuspendLayout();
            // 
            // lblText
            // 
            resources.ApplyResources(this.lblText, "lblText");
            this.lblText.Name = "lblText";
            // 
            // lblValue
            // 
            resources.ApplyResources(this.lblValue, "lblValue");
            this.lblValue.Name = "lblValue";
            // 
            // ultraTrackBar1
            // 
            resources.ApplyResources(this.ultraTrackBar1, "ultraTrackBar1");
            this.ultraTrackBar1.MaxValue = 50;
            this.ultraTrackBar1.MinValue = -1;
            this.ultraTrackBar1.Name = "ultraTrackBar1";
            this.ultraTrackBar1.Value = -1;
            this.ultraTrackBar1.ValueObject = -1;
            this.ultraTrackBar1.ValueChanged += new EventHandler(this.UltraTrackBar1ValueChanged);
            // 
            // TrackBarWithLabel
            // 
            this.BackColor = Color.Transparent;
            this.Controls.Add(this.lblText);
            this.Controls.Add(this.lblValue);
            this.Controls.Add(this.ultraTrackBar1);
            this.Name = "TrackBarWithLabel";
            resources.ApplyResources(this, "$this");
            ((ISupportInitialize)this.ultraTrackBar1).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion // InitializeComponent
    }
}
