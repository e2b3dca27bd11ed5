// Stand-in for the vendor's WPF control library (not its code): the syntax editor's caret position.
using Infragistics.Documents;

namespace Infragistics.Controls.Editors
{
    public class EditorCaret
    {
        public TextLocation TextLocationNormalized { get; internal set; }
        public int CharacterColumnNormalized { get; internal set; }
    }
}
