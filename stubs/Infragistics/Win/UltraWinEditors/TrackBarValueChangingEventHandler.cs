// Stand-in for the vendor control library (not its code): handles a track bar's value about to change.
namespace Infragistics.Win.UltraWinEditors
{
	public delegate void TrackBarValueChangingEventHandler(object sender, TrackBarValueChangingEventArgs e);
}
