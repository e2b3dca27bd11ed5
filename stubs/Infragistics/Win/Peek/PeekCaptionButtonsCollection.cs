// Stand-in for the vendor control library (not its code): the buttons shown at one side of a peek's caption.
namespace Infragistics.Win.Peek
{
	public class PeekCaptionButtonsCollection : System.Collections.ObjectModel.Collection<PeekCaptionEditorButton>
	{
	}
}
