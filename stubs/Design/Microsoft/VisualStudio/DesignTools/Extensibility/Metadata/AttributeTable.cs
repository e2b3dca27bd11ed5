// Stand-in for the Visual Studio designer extensibility API (not its code): holds the attributes added per type and member; a type's callbacks run when it is first read.
using System;
using System.Collections.Generic;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Metadata
{
    public sealed class AttributeTable
    {
        private readonly List<string> typeNames = new List<string>();
        private readonly Dictionary<string, List<Attribute>> typeAttributes = new Dictionary<string, List<Attribute>>();
        private readonly Dictionary<string, List<string>> memberNames = new Dictionary<string, List<string>>();
        private readonly Dictionary<string, List<Attribute>> memberAttributes = new Dictionary<string, List<Attribute>>();
        private readonly Dictionary<string, List<AttributeCallback>> callbacks = new Dictionary<string, List<AttributeCallback>>();

        internal AttributeTable()
        {
        }

        /// <summary>The full names of the types the table holds attributes (or callbacks) for, in the order first added.</summary>
        public IEnumerable<string> TypeNames
        {
            get { return this.typeNames; }
        }

        public IEnumerable<Attribute> GetCustomAttributes(string typeName)
        {
            this.RunCallbacks(typeName);
            List<Attribute> list;
            return this.typeAttributes.TryGetValue(typeName, out list) ? list : new List<Attribute>();
        }

        public IEnumerable<string> GetMemberNames(string typeName)
        {
            this.RunCallbacks(typeName);
            List<string> list;
            return this.memberNames.TryGetValue(typeName, out list) ? list : new List<string>();
        }

        public IEnumerable<Attribute> GetCustomAttributes(string typeName, string memberName)
        {
            this.RunCallbacks(typeName);
            List<Attribute> list;
            return this.memberAttributes.TryGetValue(typeName + "|" + memberName, out list) ? list : new List<Attribute>();
        }

        internal void Add(string typeName, string memberName, Attribute[] attributes)
        {
            this.Touch(typeName);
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

        internal void AddCallback(string typeName, AttributeCallback callback)
        {
            this.Touch(typeName);
            if (!this.callbacks.ContainsKey(typeName))
                this.callbacks[typeName] = new List<AttributeCallback>();
            this.callbacks[typeName].Add(callback);
        }

        private void Touch(string typeName)
        {
            if (this.typeAttributes.ContainsKey(typeName))
                return;
            this.typeNames.Add(typeName);
            this.typeAttributes[typeName] = new List<Attribute>();
            this.memberNames[typeName] = new List<string>();
        }

        private void RunCallbacks(string typeName)
        {
            List<AttributeCallback> list;
            if (!this.callbacks.TryGetValue(typeName, out list))
                return;
            this.callbacks.Remove(typeName);
            foreach (AttributeCallback callback in list)
                callback(new AttributeCallbackBuilder(this, typeName));
        }
    }
}
