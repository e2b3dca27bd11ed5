// Stand-in for the Visual Studio designer extensibility API (not its code): sets the values a new item gets when it is created on the design surface.
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Microsoft.VisualStudio.DesignTools.Extensibility
{
    public class DefaultInitializer
    {
        public virtual void InitializeDefaults(ModelItem item)
        {
        }

        public virtual void InitializeDefaults(ModelItem item, EditingContext context)
        {
        }
    }
}
