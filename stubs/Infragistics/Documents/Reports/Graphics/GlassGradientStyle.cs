// Stand-in for the vendor control library (not its code): the glass looks of a glass brush.
namespace Infragistics.Documents.Reports.Graphics
{
	public enum GlassGradientStyle
	{
		GlassTop37,
		GlassTop50,
		GlassTop20Bright,
		GlassTop37Bright,
		GlassTop50Bright,
		GlassLeft37,
		GlassLeft50,
		GlassLeft20Bright,
		GlassLeft37Bright,
		GlassLeft50Bright,
		GlassBottom37,
		GlassBottom50,
		GlassBottom20Bright,
		GlassBottom37Bright,
		GlassBottom50Bright,
		GlassRight37,
		GlassRight50,
		GlassRight20Bright,
		GlassRight37Bright,
		GlassRight50Bright,
		VerticalWithGlassTop50,
		VerticalWithGlassBottom50,
		HorizontalWithGlassLeft50,
		HorizontalWithGlassRight50
	}
}
