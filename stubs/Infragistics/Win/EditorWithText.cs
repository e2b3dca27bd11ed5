// Stand-in for the vendor control library (not its code): an editor showing a value as text.
namespace Infragistics.Win
{
	public class EditorWithText : EmbeddableEditorBase
	{
		public EditorWithText()
		{
		}

		public EditorWithText(EmbeddableEditorOwnerBase defaultOwner) : base(defaultOwner)
		{
		}
	}
}
