using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Globalization;

namespace RadialMenuProperties
{
    /// <summary>
    /// UserControl that has a Label which displays the value of a TrackBar.
    /// </summary>
    [DefaultEvent("ValueChanged")]
    public partial class TrackBarWithLabel : UserControl
    {
        /// <summary>
        /// The constructor of the UserControl which shows the current Value of the TrackBar.
        /// </summary>
        public TrackBarWithLabel()
        {
            InitializeComponent();
            // The label only changes in the track bar's ValueChanged handler, so the starting
            // value (-1 from the designer) is written here.
            lblValue.Text = ultraTrackBar1.Value.ToString(CultureInfo.InvariantCulture);
        }

        #region Properties
        /// <summary>
        /// Gets or sets the Text for the Label.
        /// </summary>
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        [Bindable(true)]
        public override string Text
        {
            get
            {
                return lblText.Text;
            }

            set
            {
                lblText.Text = value;
                // Passing the text to the base keeps Control.Text and its TextChanged event in
                // step with the label.
                base.Text = value;
            }
        }

        /// <summary>
        /// Gets or sets the minimum value of the TrackBar.
        /// </summary>
        public int MinValue
        {
            get
            {
                return ultraTrackBar1.MinValue;
            }
            set
            {
                // Callers set MaxValue before MinValue: the inner track bar starts at -1..50, so a
                // minimum of 100 set first would lie above the current maximum.
                ultraTrackBar1.MinValue = value;
            }
        }

        /// <summary>
        /// Gets or sets the maximum value of the TrackBar.
        /// </summary>
        public int MaxValue
        {
            get
            {
                return ultraTrackBar1.MaxValue;
            }
            set
            {
                ultraTrackBar1.MaxValue = value;
            }
        }

        /// <summary>
        /// Gets or sets the value of the TrackBar.
        /// </summary>
        public int Value
        {
            get
            {
                return ultraTrackBar1.Value;
            }
            set
            {
                ultraTrackBar1.Value = value;
            }
        }

        /// <summary>
        /// Gets or sets the amount the value of the TrackBar changes on a large step.
        /// </summary>
        public int LargeChange
        {
            get
            {
                return ultraTrackBar1.LargeChange;
            }
            set
            {
                ultraTrackBar1.LargeChange = value;
            }
        }

        /// <summary>
        /// Gets or sets the amount the value of the TrackBar changes on a small step.
        /// </summary>
        public int SmallChange
        {
            get
            {
                return ultraTrackBar1.SmallChange;
            }
            set
            {
                ultraTrackBar1.SmallChange = value;
            }
        }
        #endregion Properties

        #region Events
        /// <summary>
        /// Event which fires when the value of the TrackBar changes.
        /// </summary>
        public event EventHandler ValueChanged;
        #endregion

        #region Methods
        /// <summary>
        /// Updates the label first, then re-raises the change with this control as sender; the
        /// invariant culture formats negative values such as -50 the same on every system.
        /// </summary>
        private void UltraTrackBar1ValueChanged(object sender, EventArgs e)
        {
            // Show the value of the TrackBar.
            lblValue.Text = ultraTrackBar1.Value.ToString(CultureInfo.InvariantCulture);
            // Check if an eventhandler is assigned, otherwise a NullReferenceException is thrown.
            if (ValueChanged != null)
            {
                // Fire the event, so the assigned event handlers are executed.
                ValueChanged(this, EventArgs.Empty);
            }
        }
        #endregion Methods
    }
}
