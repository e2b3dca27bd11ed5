// Stand-in for the Visual Studio designer extensibility API (not its code): the design surface's tool that creates new items.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class CreationTool : Tool
    {
    }
}
