// Stand-in for the vendor control library (not its code): where a gallery shows its items' texts.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum ShowGalleryItemText
	{
		Default,
		Never,
		InPreview,
		InDropDown,
		Always,
		Both,
	}
}
