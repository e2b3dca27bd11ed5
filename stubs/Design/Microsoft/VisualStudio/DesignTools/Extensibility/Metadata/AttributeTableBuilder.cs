// Stand-in for the Visual Studio designer extensibility API (not its code): collects the attributes added per type and member and builds the table.
using System;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Metadata
{
    public class AttributeTableBuilder
    {
        private readonly AttributeTable table = new AttributeTable();

        public void AddCustomAttributes(string typeIdentifier, params Attribute[] attributes)
        {
            this.table.Add(typeIdentifier, null, attributes);
        }

        public void AddCustomAttributes(string typeIdentifier, string memberName, params Attribute[] attributes)
        {
            this.table.Add(typeIdentifier, memberName, attributes);
        }

        public void AddCallback(string typeIdentifier, AttributeCallback callback)
        {
            this.table.AddCallback(typeIdentifier, callback);
        }

        public AttributeTable CreateTable()
        {
            return this.table;
        }
    }
}
