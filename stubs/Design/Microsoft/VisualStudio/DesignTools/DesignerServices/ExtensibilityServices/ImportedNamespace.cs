// Stand-in for the Visual Studio designer extensibility API (not its code): the design files import this namespace but use none of its types; this internal type only makes it exist.
namespace Microsoft.VisualStudio.DesignTools.DesignerServices.ExtensibilityServices
{
    internal static class ImportedNamespace
    {
    }
}
