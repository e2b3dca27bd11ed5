// Stand-in for the Visual Studio designer extensibility API (not its code): creates the new items the property editor offers.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.PropertyEditing
{
    public class NewItemFactory
    {
        public virtual object CreateInstance(Type type)
        {
            return Activator.CreateInstance(type);
        }
    }
}
