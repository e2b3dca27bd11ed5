// Stand-in for the vendor's WPF control library (not its code): data of the syntax editor's SelectionChanged event.
using System;

namespace Infragistics.Controls.Editors
{
    public class SelectionChangedEventArgs : EventArgs
    {
    }
}
