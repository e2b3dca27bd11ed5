// Stand-in for the vendor control library (not its code): when an image renderer scales its image to the cell.
namespace Infragistics.Win
{
	public enum ScaleImage
	{
		Never,
		OnlyWhenNeeded,
		Always,
		UpOnly,
		No
	}
}
