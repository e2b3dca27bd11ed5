// Stand-in for the vendor control library (not its code): the tick marks of a track bar.
namespace Infragistics.Win.UltraWinEditors
{
    public class TrackBarTickmarkSettings
    {
        private double frequency;
        private DefaultableBoolean visible;

        /// <summary>Raised when the frequency or visibility changes, so the track bar shows its tick marks anew.</summary>
        internal event System.Action Changed;

        /// <summary>The distance between tick marks, in track bar values.</summary>
        public double Frequency
        {
            get { return this.frequency; }
            set { this.frequency = value; this.Changed?.Invoke(); }
        }

        public DefaultableBoolean Visible
        {
            get { return this.visible; }
            set { this.visible = value; this.Changed?.Invoke(); }
        }

        /// <summary>The tick marks' distance from the track.</summary>
        public int TrackOffset { get; set; }
    }
}
