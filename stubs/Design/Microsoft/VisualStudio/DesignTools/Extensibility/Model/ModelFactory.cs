// Stand-in for the Visual Studio designer extensibility API (not its code): creates new model items.
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Model
{
    public static class ModelFactory
    {
        public static ModelItem CreateItem(EditingContext context, TypeIdentifier itemType)
        {
            return new ModelItem(context, itemType);
        }

        public static ModelItem CreateItem(EditingContext context, TypeIdentifier itemType, CreateOptions options)
        {
            return new ModelItem(context, itemType);
        }
    }
}
