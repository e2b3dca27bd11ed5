// Stand-in for the Visual Studio designer extensibility API (not its code): the delegate a callback registered for one type runs with.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Metadata
{
    public delegate void AttributeCallback(AttributeCallbackBuilder builder);
}
