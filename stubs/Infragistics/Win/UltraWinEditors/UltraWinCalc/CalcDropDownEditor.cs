// Stand-in for the vendor control library (not its code): the editor of a calculator drop-down (a number as text).
namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
{
	public class CalcDropDownEditor : EditorWithText
	{
		public CalcDropDownEditor()
		{
		}

		public CalcDropDownEditor(EmbeddableEditorOwnerBase defaultOwner) : base(defaultOwner)
		{
		}
	}
}
