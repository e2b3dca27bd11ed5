// Stand-in for the Visual Studio designer extensibility API (not its code): a policy that picks the items a feature applies to from the selection.
using System.Collections.Generic;
using Microsoft.VisualStudio.DesignTools.Extensibility.Interaction;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Policies
{
    public abstract class SelectionPolicy
    {
        protected abstract IEnumerable<ModelItem> GetPolicyItems(Selection selection);
    }
}
