// Stand-in for the Visual Studio designer extensibility API (not its code): the types the property editor offers when a new value or item is created.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Metadata
{
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
    public sealed class NewItemTypesAttribute : Attribute
    {
        public NewItemTypesAttribute(params string[] typeIdentifiers)
        {
            this.TypeIdentifiers = typeIdentifiers;
        }

        public string[] TypeIdentifiers { get; private set; }

        public Type FactoryType { get; set; }
    }
}
