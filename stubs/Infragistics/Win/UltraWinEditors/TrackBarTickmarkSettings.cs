// Stand-in for the vendor control library (not its code): the tick marks of a track bar.
namespace Infragistics.Win.UltraWinEditors
{
    public class TrackBarTickmarkSettings
    {
        /// <summary>The distance between tick marks, in track bar values.</summary>
        public double Frequency { get; set; }
        public DefaultableBoolean Visible { get; set; }
        /// <summary>The tick marks' distance from the track.</summary>
        public int TrackOffset { get; set; }
    }
}
