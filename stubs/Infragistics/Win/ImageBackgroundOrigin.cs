// Stand-in for the vendor control library (not its code): the area a background image is placed in.
namespace Infragistics.Win
{
	public enum ImageBackgroundOrigin
	{
		Default,
		PaddedClientArea,
		Form,
		Control,
		Container,
		PaddingRectFromBorders,
	}
}
