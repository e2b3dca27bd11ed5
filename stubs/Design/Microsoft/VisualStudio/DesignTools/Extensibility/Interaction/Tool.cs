// Stand-in for the Visual Studio designer extensibility API (not its code): a tool of the design surface (selection, creation ...).
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class Tool
    {
    }
}
