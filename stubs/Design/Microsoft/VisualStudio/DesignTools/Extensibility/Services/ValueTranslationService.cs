// Stand-in for the Visual Studio designer extensibility API (not its code): tells the designer to read a translated property value again (raises PropertyInvalidated).
using System;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Services
{
    public class ValueTranslationService
    {
        public event EventHandler<PropertyInvalidatedEventArgs> PropertyInvalidated;

        public void InvalidateProperty(ModelItem item, PropertyIdentifier property)
        {
            EventHandler<PropertyInvalidatedEventArgs> handler = this.PropertyInvalidated;
            if (handler != null)
                handler(this, new PropertyInvalidatedEventArgs(item, property));
        }
    }
}
