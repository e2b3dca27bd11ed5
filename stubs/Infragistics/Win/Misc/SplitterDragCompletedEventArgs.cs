// Stand-in for the vendor control library (not its code): data of the event after a splitter was dragged.
using System;

namespace Infragistics.Win.Misc
{
    public class SplitterDragCompletedEventArgs : EventArgs
    {
    }
}
