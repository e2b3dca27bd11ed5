// Stand-in for the Visual Studio designer extensibility API (not its code): what a registration class implements to hand the designer its attribute table.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Metadata
{
    public interface IProvideAttributeTable
    {
        AttributeTable AttributeTable { get; }
    }
}
