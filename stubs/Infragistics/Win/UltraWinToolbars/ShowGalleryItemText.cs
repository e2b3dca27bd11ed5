// Stand-in for the vendor control library (not its code): where a gallery shows its items' texts.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum ShowGalleryItemText
	{
		Default,
		Never,
		InPreview,
		// 270's VB sample sets 3 where its C# twin 351 names Both.
		Both,
		Always,
		InDropDown,
	}
}
