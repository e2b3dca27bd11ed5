// Stand-in for the vendor control library (not its code): an editor that takes its input through the owner's mask.
namespace Infragistics.Win
{
	public class EditorWithMask : EmbeddableEditorBase
	{
		/// <summary>The spin wrap behaviour editors use when theirs is Default.</summary>
		public static Infragistics.Win.UltraWinEditors.SpinWrapBehavior SpinWrapBehaviorDefault { get; set; }

		public EditorWithMask()
		{
		}

		public EditorWithMask(EmbeddableEditorOwnerBase defaultOwner) : base(defaultOwner)
		{
		}
	}
}
