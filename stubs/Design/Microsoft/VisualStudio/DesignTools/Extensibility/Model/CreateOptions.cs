// Stand-in for the Visual Studio designer extensibility API (not its code): how ModelFactory creates an item.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Model
{
    public enum CreateOptions
    {
        InitializeDefaults = 1,
    }
}
