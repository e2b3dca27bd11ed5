// Stand-in for the Visual Studio designer extensibility API (not its code): a feature that adorns an item on the design surface while it is active.
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class AdornerProvider
    {
        protected virtual void Activate(ModelItem item)
        {
        }

        protected virtual void Deactivate()
        {
        }

        public virtual bool IsToolSupported(Tool tool)
        {
            return false;
        }
    }
}
