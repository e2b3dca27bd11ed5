// Stand-in for the vendor control library (not its code): how gallery items look.
namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryToolItemSettings
	{
		public Appearance Appearance { get; set; } = new Appearance();
	}
}
