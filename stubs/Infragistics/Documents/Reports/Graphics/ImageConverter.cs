// Stand-in for the vendor control library (not its code): the colour conversion of an image written to a document.
namespace Infragistics.Documents.Reports.Graphics
{
	public enum ImageConverter
	{
		None,
		RGB,
		Grayscale
	}
}
