// Stand-in for the vendor control library (not its code): the element of a track bar's track.
namespace Infragistics.Win.UltraWinEditors
{
	public class TrackUIElement : UIElement
	{
		public TrackUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
