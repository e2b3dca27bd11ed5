/*
 * A user control made of a name label, a value label and a track bar that edits one double value
 * kept in range. The track bar writes PropertyValue. Every setter calls UpdateControls, which
 * pushes the range, the rounded position and the formatted text back into the child controls.
 * ValueChanged fires only when the clamped value differs from the stored one.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Infragistics.Extension
{
    /// <summary>
    /// A sample option for a number: its name above a track bar that picks the value between
    /// PropertyValueMin and PropertyValueMax, with the value shown in PropertyValueFormat.
    /// ValueChanged is raised whenever PropertyValue changes, by code or by the track bar.
    /// </summary>
    public class PropertyNumericEditor : UserControl
    {
        private readonly Label nameLabel = new Label { Dock = DockStyle.Top, Height = 18 };
        private readonly Label valueLabel = new Label { Dock = DockStyle.Right, Width = 50, TextAlign = ContentAlignment.MiddleRight };
        private readonly TrackBar trackBar = new TrackBar { Dock = DockStyle.Fill, TickStyle = TickStyle.None };
        private double propertyValue;
        private double propertyValueMin;
        private double propertyValueMax = 100;
        private string propertyValueFormat = "{0}";

        public PropertyNumericEditor()
        {
            // The Fill control goes in first because docking lays out later-added controls first.
            // The name label takes the top, the value label the right, and the track bar the rest.
            Controls.Add(trackBar);
            Controls.Add(valueLabel);
            Controls.Add(nameLabel);
            Size = new Size(200, 50);
            // Goes through the setter so track bar moves are clamped and reported like changes
            // made in code.
            trackBar.ValueChanged += (sender, e) => PropertyValue = trackBar.Value;
            UpdateControls();
        }

        public event EventHandler ValueChanged;

        public string PropertyName
        {
            get { return nameLabel.Text; }
            set { nameLabel.Text = value; }
        }

        /// <summary>The value, kept between PropertyValueMin and PropertyValueMax.</summary>
        [DefaultValue(0.0)]
        public double PropertyValue
        {
            get { return propertyValue; }
            set
            {
                // Clamps before comparing, so 150 with the default max 100 stores 100, and a
                // second 150 raises nothing.
                value = Math.Max(propertyValueMin, Math.Min(propertyValueMax, value));
                if (value == propertyValue)
                    return;
                propertyValue = value;
                UpdateControls();
                OnValueChanged(EventArgs.Empty);
            }
        }

        public double PropertyValueMin
        {
            get { return propertyValueMin; }
            set
            {
                propertyValueMin = value;
                UpdateControls();
            }
        }

        public double PropertyValueMax
        {
            get { return propertyValueMax; }
            set
            {
                propertyValueMax = value;
                UpdateControls();
            }
        }

        public string PropertyValueFormat
        {
            get { return propertyValueFormat; }
            set
            {
                propertyValueFormat = value;
                UpdateControls();
            }
        }

        protected virtual void OnValueChanged(EventArgs e)
        {
            // The delegate is copied before the null check so the call cannot hit a handler list
            // emptied in between.
            var handler = ValueChanged;
            if (handler != null)
                handler(this, e);
        }

        private void UpdateControls()
        {
            trackBar.Minimum = (int)Math.Floor(propertyValueMin);
            // Keeps Maximum at least Minimum: min 10.5 and max 3 give a track range of 10 to 10.
            trackBar.Maximum = Math.Max(trackBar.Minimum, (int)Math.Ceiling(propertyValueMax));
            // Rounds into the integer track range, so 49.6 shows as position 50.
            trackBar.Value = (int)Math.Round(Math.Max(trackBar.Minimum, Math.Min(trackBar.Maximum, propertyValue)));
            // A null format falls back to "{0}"; the text shows the exact stored double, not the
            // track position.
            valueLabel.Text = string.Format(CultureInfo.CurrentCulture, propertyValueFormat ?? "{0}", propertyValue);
        }
    }
}
