// Stand-in for the vendor control library (not its code): how an image's colors are rendered.
namespace Infragistics.Win
{
	public enum ColorRenderMode
	{
		Color,
		Monochrome,
		Grayscale,
	}
}
