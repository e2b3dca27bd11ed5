// Stand-in for the Visual Studio designer extensibility API (not its code): which property of which item was invalidated.
using System;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Services
{
    public class PropertyInvalidatedEventArgs : EventArgs
    {
        public PropertyInvalidatedEventArgs(ModelItem item, PropertyIdentifier property)
        {
            this.Item = item;
            this.Property = property;
        }

        public ModelItem Item { get; private set; }

        public PropertyIdentifier Property { get; private set; }
    }
}
