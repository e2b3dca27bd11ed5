// Stand-in for the vendor control library (not its code): event data of an item leaving edit mode: the editor holding the edited text, whether the change is applied, Cancel keeps it in edit mode.
namespace Infragistics.Win.UltraWinListView
{
	public class ItemExitingEditModeEventArgs : ItemEventArgs
	{
		public ItemExitingEditModeEventArgs(UltraListViewItem item, EmbeddableEditorBase editor, bool applyChanges) : base(item)
		{
			this.Editor = editor;
			this.ApplyChanges = applyChanges;
		}

		public EmbeddableEditorBase Editor { get; private set; }
		public bool ApplyChanges { get; set; }
		public bool Cancel { get; set; }
	}
}
