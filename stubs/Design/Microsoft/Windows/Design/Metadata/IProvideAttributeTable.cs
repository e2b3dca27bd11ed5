// Stand-in for the Visual Studio designer extensibility API (not its code): (older designer API) what a registration class implements to hand the designer its attribute table.
namespace Microsoft.Windows.Design.Metadata
{
    public interface IProvideAttributeTable
    {
        AttributeTable AttributeTable { get; }
    }
}
