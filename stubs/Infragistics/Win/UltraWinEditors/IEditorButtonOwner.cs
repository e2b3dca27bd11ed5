// Stand-in for the vendor control library (not its code): how an editor button reaches the control it belongs to (raises the control's button events).
namespace Infragistics.Win.UltraWinEditors
{
	internal interface IEditorButtonOwner
	{
		/// <summary>The editor the control's buttons act on.</summary>
		EmbeddableEditorBase ButtonEditor { get; }
		void OnEditorButtonClick(EditorButtonEventArgs e);
		void OnEditorSpinButtonClick(SpinButtonClickEventArgs e);
		/// <summary>Raises BeforeEditorButtonDropDown; true when a handler cancelled the drop-down.</summary>
		bool OnBeforeEditorButtonDropDown(BeforeEditorButtonDropDownEventArgs e);
		void OnAfterEditorButtonCloseUp(EditorButtonEventArgs e);
	}
}
