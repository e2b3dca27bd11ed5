// Stand-in for the Visual Studio designer extensibility API (not its code): (older designer API) the types the property editor offers when a new value or item is created.
using System;
namespace Microsoft.Windows.Design.PropertyEditing
{
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
    public sealed class NewItemTypesAttribute : Attribute
    {
        public NewItemTypesAttribute(params Type[] types)
        {
            this.Types = types;
        }

        public Type[] Types { get; private set; }
    }
}
