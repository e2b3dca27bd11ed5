// Stand-in for the Visual Studio designer extensibility API (not its code): (older designer API) holds the attributes added per type and member.
using System;
using System.Collections.Generic;
namespace Microsoft.Windows.Design.Metadata
{
    /// <summary>
    /// Entries are keyed here by full type name strings, with a member entry keyed by type name and
    /// member name joined by "|", whereas the designer API's own table looks attributes up by Type.
    /// </summary>
    public sealed class AttributeTable
    {
        private readonly List<string> typeNames = new List<string>();
        private readonly Dictionary<string, List<Attribute>> typeAttributes = new Dictionary<string, List<Attribute>>();
        private readonly Dictionary<string, List<string>> memberNames = new Dictionary<string, List<string>>();
        private readonly Dictionary<string, List<Attribute>> memberAttributes = new Dictionary<string, List<Attribute>>();

        internal AttributeTable()
        {
        }

        /// <summary>The full names of the types the table holds attributes for, in the order first added.</summary>
        public IEnumerable<string> TypeNames
        {
            get { return this.typeNames; }
        }

        public IEnumerable<Attribute> GetCustomAttributes(string typeName)
        {
            List<Attribute> list;
            return this.typeAttributes.TryGetValue(typeName, out list) ? list : new List<Attribute>();
        }

        public IEnumerable<string> GetMemberNames(string typeName)
        {
            List<string> list;
            return this.memberNames.TryGetValue(typeName, out list) ? list : new List<string>();
        }

        public IEnumerable<Attribute> GetCustomAttributes(string typeName, string memberName)
        {
            List<Attribute> list;
            return this.memberAttributes.TryGetValue(typeName + "|" + memberName, out list) ? list : new List<Attribute>();
        }

        internal void Add(string typeName, string memberName, Attribute[] attributes)
        {
            if (!this.typeAttributes.ContainsKey(typeName))
            {
                this.typeNames.Add(typeName);
                this.typeAttributes[typeName] = new List<Attribute>();
                this.memberNames[typeName] = new List<string>();
            }

            if (memberName == null)
            {
                this.typeAttributes[typeName].AddRange(attributes);
                return;
            }

            string key = typeName + "|" + memberName;
            if (!this.memberAttributes.ContainsKey(key))
            {
                this.memberAttributes[key] = new List<Attribute>();
                this.memberNames[typeName].Add(memberName);
            }

            this.memberAttributes[key].AddRange(attributes);
        }
    }
}
