// Stand-in for the vendor control library (not its code): an editor with a text box and a drop-down list.
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class EditorWithCombo : EmbeddableEditorBase
	{
		public EditorWithCombo()
		{
		}

		protected virtual void OnTextBoxMouseWheel(MouseEventArgs e)
		{
		}
	}
}
