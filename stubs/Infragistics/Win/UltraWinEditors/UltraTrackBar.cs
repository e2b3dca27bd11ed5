// Stand-in for the vendor control library (not its code): a track bar whose range is set by MinValue and MaxValue.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraTrackBar : TrackBar
    {
        /// <summary>The space around the track (a size, not a WinForms Padding).</summary>
        public new System.Drawing.Size Padding { get; set; }

        public int MinValue
        {
            get { return Minimum; }
            set { Minimum = value; }
        }

        public int MaxValue
        {
            get { return Maximum; }
            set { Maximum = value; }
        }

        /// <summary>The value as an object.</summary>
        public object ValueObject
        {
            get { return Value; }
            set { Value = System.Convert.ToInt32(value); }
        }

        public TrackBarViewStyle ViewStyle { get; set; }
        public UIElementButtonStyle ButtonStyle { get; set; }
        public TrackBarTickmarkSettings TickmarkSettingsMajor { get; } = new TrackBarTickmarkSettings();
        public TrackBarTickmarkSettings TickmarkSettingsMinor { get; } = new TrackBarTickmarkSettings();
        public TrackBarMidpointSettings MidpointSettings { get; } = new TrackBarMidpointSettings();
    }
}
