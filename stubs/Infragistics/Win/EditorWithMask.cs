// Stand-in for the vendor control library (not its code): an editor that takes its input through the owner's mask.
namespace Infragistics.Win
{
	public class EditorWithMask : EmbeddableEditorBase
	{
		public EditorWithMask()
		{
		}

		public EditorWithMask(EmbeddableEditorOwnerBase defaultOwner) : base(defaultOwner)
		{
		}
	}
}
