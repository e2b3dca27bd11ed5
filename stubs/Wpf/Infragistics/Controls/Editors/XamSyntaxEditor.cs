// Stand-in for the vendor's WPF control library (not its code): the syntax editor control; holds its document and raises DocumentChanged when it is replaced (no text input, so SelectionChanged is never raised).
using System;
using System.Windows.Controls;
using Infragistics.Documents;

namespace Infragistics.Controls.Editors
{
    public class XamSyntaxEditor : Control
    {
        private TextDocument _document;

        public XamSyntaxEditor()
        {
            Caret = new EditorCaret();
        }

        public event EventHandler<DocumentChangedEventArgs> DocumentChanged;
        public event EventHandler<SelectionChangedEventArgs> SelectionChanged;

        public EditorCaret Caret { get; private set; }

        public TextDocument Document
        {
            get { return _document; }
            set
            {
                TextDocument old = _document;
                _document = value;
                var eh = DocumentChanged;
                if (eh != null) eh(this, new DocumentChangedEventArgs(old, value));
            }
        }
    }
}
