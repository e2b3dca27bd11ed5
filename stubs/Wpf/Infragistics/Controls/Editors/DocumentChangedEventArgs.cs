// Stand-in for the vendor's WPF control library (not its code): data of the syntax editor's DocumentChanged event.
using System;
using Infragistics.Documents;

namespace Infragistics.Controls.Editors
{
    public class DocumentChangedEventArgs : EventArgs
    {
        public DocumentChangedEventArgs(TextDocument oldDocument, TextDocument newDocument)
        {
            OldDocument = oldDocument;
            NewDocument = newDocument;
        }

        public TextDocument OldDocument { get; private set; }
        public TextDocument NewDocument { get; private set; }
    }
}
