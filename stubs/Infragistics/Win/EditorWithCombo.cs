// Stand-in for the vendor control library (not its code): an editor with a text box and a drop-down list.
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class EditorWithCombo : EmbeddableEditorBase
	{
		public EditorWithCombo()
		{
		}

		public EditorWithCombo(EmbeddableEditorOwnerBase defaultOwner) : base(defaultOwner)
		{
		}

		/// <summary>The stand-in editor's own list never drops down.</summary>
		public bool IsDroppedDown
		{
			get { return false; }
		}

		protected virtual void OnTextBoxMouseWheel(MouseEventArgs e)
		{
		}
	}
}
