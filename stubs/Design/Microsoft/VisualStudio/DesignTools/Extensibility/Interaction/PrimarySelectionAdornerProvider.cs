// Stand-in for the Visual Studio designer extensibility API (not its code): an adorner provider that is active for the primary selection.
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class PrimarySelectionAdornerProvider : AdornerProvider
    {
    }
}
