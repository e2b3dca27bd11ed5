// Stand-in for the vendor control library (not its code): the track bar's midpoint mark settings.
namespace Infragistics.Win.UltraWinEditors
{
    public class TrackBarMidpointSettings
    {
        public int? Value { get; set; }
        public DefaultableBoolean Visible { get; set; }
    }
}
