// Stand-in for the Visual Studio designer extensibility API (not its code): an entry of a designer context menu.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class MenuBase
    {
        public string Name { get; set; }

        public string DisplayName { get; set; }
    }
}
