// Stand-in for the Visual Studio designer extensibility API (not its code): the properties of a model item, found by name or identifier.
using System.Collections.Generic;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Model
{
    public class ModelPropertyCollection
    {
        private readonly ModelItem owner;
        private readonly Dictionary<string, ModelProperty> properties = new Dictionary<string, ModelProperty>();

        internal ModelPropertyCollection(ModelItem owner)
        {
            this.owner = owner;
        }

        public ModelProperty this[string name]
        {
            get
            {
                ModelProperty property;
                if (!this.properties.TryGetValue(name, out property))
                    this.properties[name] = property = new ModelProperty(this.owner, name);
                return property;
            }
        }

        public ModelProperty this[PropertyIdentifier identifier]
        {
            get { return this[identifier.Name]; }
        }

        /// <summary>The property of that name once it was used, else null.</summary>
        public ModelProperty Find(string name)
        {
            ModelProperty property;
            return this.properties.TryGetValue(name, out property) ? property : null;
        }
    }
}
