// Stand-in for the vendor's WPF control library (not its code): what a smart tag method runs with: the context and the item the panel is for.
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Infragistics.Windows.Design.SmartTagFramework
{
    public class ActionListExecuteInfo
    {
        public ActionListExecuteInfo(EditingContext context, ModelItem modelItem)
        {
            this.Context = context;
            this.ModelItem = modelItem;
        }

        public EditingContext Context { get; private set; }

        public ModelItem ModelItem { get; private set; }
    }
}
