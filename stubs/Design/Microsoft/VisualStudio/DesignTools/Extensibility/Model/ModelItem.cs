// Stand-in for the Visual Studio designer extensibility API (not its code): an item (an element or object) in the designer's model, with its properties and parent.
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Model
{
    public class ModelItem
    {
        private readonly ModelPropertyCollection properties;

        public ModelItem(EditingContext context, TypeIdentifier itemType)
        {
            this.Context = context;
            this.ItemType = itemType;
            this.properties = new ModelPropertyCollection(this);
        }

        public EditingContext Context { get; private set; }

        public TypeIdentifier ItemType { get; private set; }

        public ModelItem Parent { get; internal set; }

        public ModelPropertyCollection Properties
        {
            get { return this.properties; }
        }

        public bool IsItemOfType(TypeIdentifier type)
        {
            return this.ItemType == type;
        }

        public object GetCurrentValue()
        {
            return null;
        }
    }
}
