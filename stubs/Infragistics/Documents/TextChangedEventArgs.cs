// Stand-in for the vendor control library (not its code): data of a text document's TextChanged event.
using System;

namespace Infragistics.Documents
{
    public class TextChangedEventArgs : EventArgs
    {
    }
}
