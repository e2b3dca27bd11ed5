// Stand-in for the vendor control library (not its code): an editor showing values as formatted text.
namespace Infragistics.Win.FormattedLinkLabel
{
	public class FormattedLinkEditor : EmbeddableEditorBase
	{
	}
}
