// Stand-in for the Visual Studio designer extensibility API (not its code): adds attributes to the one type a callback was registered for.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Metadata
{
    public sealed class AttributeCallbackBuilder
    {
        private readonly AttributeTable table;

        internal AttributeCallbackBuilder(AttributeTable table, string typeName)
        {
            this.table = table;
            this.TypeName = typeName;
        }

        public string TypeName { get; private set; }

        public void AddCustomAttributes(params Attribute[] attributes)
        {
            this.table.Add(this.TypeName, null, attributes);
        }

        public void AddCustomAttributes(string memberName, params Attribute[] attributes)
        {
            this.table.Add(this.TypeName, memberName, attributes);
        }
    }
}
