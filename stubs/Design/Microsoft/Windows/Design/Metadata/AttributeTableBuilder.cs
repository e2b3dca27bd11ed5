// Stand-in for the Visual Studio designer extensibility API (not its code): (older designer API) collects the attributes added per type and member and builds the table.
using System;
namespace Microsoft.Windows.Design.Metadata
{
    public class AttributeTableBuilder
    {
        private readonly AttributeTable table = new AttributeTable();

        /// <summary>What the design assemblies' helper (DesignMetadataHelper) adds by full type name.</summary>
        internal void AddCustomAttributes(string typeName, string memberName, Attribute[] attributes)
        {
            this.table.Add(typeName, memberName, attributes);
        }

        public AttributeTable CreateTable()
        {
            return this.table;
        }
    }
}
