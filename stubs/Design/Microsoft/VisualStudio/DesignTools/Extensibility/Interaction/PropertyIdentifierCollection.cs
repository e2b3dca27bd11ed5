// Stand-in for the Visual Studio designer extensibility API (not its code): the properties a design-mode value provider translates.
using System.Collections.ObjectModel;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class PropertyIdentifierCollection : Collection<PropertyIdentifier>
    {
        public void Add(TypeIdentifier declaringType, string name)
        {
            this.Add(new PropertyIdentifier(declaringType, name));
        }
    }
}
