// Stand-in for the Visual Studio designer extensibility API (not its code): how a type shows in the toolbox (the values the design assemblies pass by number).
namespace Microsoft.VisualStudio.DesignTools.Extensibility
{
    public enum ToolboxBrowsableBehavior
    {
        AddedByDefault = 0,
        CanBeAdded = 1,
        Disabled = 2,
    }
}
