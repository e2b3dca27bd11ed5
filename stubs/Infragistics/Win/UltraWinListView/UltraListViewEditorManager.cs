// Stand-in for the vendor control library (not its code): hands the list view's columns their editors (plain: one text editor, no editing engine).
namespace Infragistics.Win.UltraWinListView
{
	internal class UltraListViewEditorManager
	{
		private readonly EmbeddableEditorBase defaultEditor = new EditorWithText();

		public bool CanEnterEditModeOnNextMouseUp { get; set; }

		public EmbeddableEditorBase GetEditor(UltraListViewColumnBase column)
		{
			return this.defaultEditor;
		}

		/// <summary>No editing engine in the stand-in.</summary>
		public void BeginEdit()
		{
		}

		public void HookEditorEvents(EmbeddableEditorBase editor, bool hook)
		{
		}
	}
}
