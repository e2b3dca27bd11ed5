// Stand-in for the Visual Studio designer extensibility API (not its code): the items of a collection property; an added item gets the owner as its parent.
using System.Collections.ObjectModel;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Model
{
    public class ModelItemCollection : Collection<ModelItem>
    {
        private readonly ModelItem owner;

        internal ModelItemCollection(ModelItem owner)
        {
            this.owner = owner;
        }

        protected override void InsertItem(int index, ModelItem item)
        {
            item.Parent = this.owner;
            base.InsertItem(index, item);
        }
    }
}
