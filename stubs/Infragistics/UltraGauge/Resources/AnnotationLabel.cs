// Stand-in for the vendor control library (not its code): the text of an annotation and how it is drawn.
namespace Infragistics.UltraGauge.Resources
{
	public class AnnotationLabel
	{
		public BrushElement BrushElement { get; set; }
		public string FormatString { get; set; }
	}
}
