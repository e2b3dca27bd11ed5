// Stand-in for the vendor control library (not its code): how a background image is placed.
namespace Infragistics.Win
{
	public enum ImageBackgroundStyle
	{
		Default,
		Centered,
		Stretched,
		Tiled,
	}
}
