// Stand-in for the Visual Studio designer extensibility API (not its code): what a context menu command runs with: the context and the selection.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class MenuActionEventArgs : EventArgs
    {
        public MenuActionEventArgs(EditingContext context, Selection selection)
        {
            this.Context = context;
            this.Selection = selection;
        }

        public EditingContext Context { get; private set; }

        public Selection Selection { get; private set; }
    }
}
