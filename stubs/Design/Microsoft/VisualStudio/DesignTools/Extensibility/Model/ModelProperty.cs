// Stand-in for the Visual Studio designer extensibility API (not its code): a property of a model item: keeps the value set on it.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Model
{
    public class ModelProperty
    {
        private ModelItemCollection collection;

        internal ModelProperty(ModelItem parent, string name)
        {
            this.Parent = parent;
            this.Name = name;
        }

        public ModelItem Parent { get; private set; }

        public string Name { get; private set; }

        public bool IsSet { get; private set; }

        /// <summary>The value as a model item (null when the value set is not one).</summary>
        public ModelItem Value
        {
            get { return this.ComputedValue as ModelItem; }
        }

        public object ComputedValue { get; private set; }

        public ModelItemCollection Collection
        {
            get
            {
                if (this.collection == null)
                    this.collection = new ModelItemCollection(this.Parent);
                return this.collection;
            }
        }

        public void SetValue(object value)
        {
            ModelItem item = value as ModelItem;
            if (item != null)
                item.Parent = this.Parent;
            this.ComputedValue = value;
            this.IsSet = true;
        }
    }
}
