// Stand-in for the vendor control library (not its code): how text flows around an anchored picture.
namespace Infragistics.Documents.Word
{
	public enum AnchorTextWrapping
	{
		InLine
	}
}
