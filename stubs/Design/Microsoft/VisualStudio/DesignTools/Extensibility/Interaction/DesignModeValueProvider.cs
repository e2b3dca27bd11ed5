// Stand-in for the Visual Studio designer extensibility API (not its code): translates property values shown on the design surface.
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class DesignModeValueProvider
    {
        private readonly PropertyIdentifierCollection properties = new PropertyIdentifierCollection();

        public PropertyIdentifierCollection Properties
        {
            get { return this.properties; }
        }

        public virtual object TranslatePropertyValue(ModelItem item, PropertyIdentifier identifier, object value)
        {
            return value;
        }
    }
}
