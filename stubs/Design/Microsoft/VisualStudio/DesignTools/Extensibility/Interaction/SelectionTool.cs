// Stand-in for the Visual Studio designer extensibility API (not its code): the design surface's selection tool.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class SelectionTool : Tool
    {
    }
}
