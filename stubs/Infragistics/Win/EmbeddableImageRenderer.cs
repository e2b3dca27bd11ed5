// Stand-in for the vendor control library (not its code): an editor showing a value as an image.
namespace Infragistics.Win
{
	public class EmbeddableImageRenderer : EmbeddableEditorBase
	{
		public ScaleImage ScaleImage { get; set; }
		public bool MaintainAspectRatio { get; set; } = true;
	}
}
