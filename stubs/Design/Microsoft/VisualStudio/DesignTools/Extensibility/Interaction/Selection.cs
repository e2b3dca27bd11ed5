// Stand-in for the Visual Studio designer extensibility API (not its code): the items selected on the design surface.
using System.Collections.Generic;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
namespace Microsoft.VisualStudio.DesignTools.Extensibility.Interaction
{
    public class Selection
    {
        private readonly List<ModelItem> selectedObjects;

        public Selection()
            : this(new ModelItem[0])
        {
        }

        public Selection(params ModelItem[] selectedObjects)
        {
            this.selectedObjects = new List<ModelItem>(selectedObjects);
        }

        public ModelItem PrimarySelection
        {
            get { return this.selectedObjects.Count > 0 ? this.selectedObjects[0] : null; }
        }

        public IEnumerable<ModelItem> SelectedObjects
        {
            get { return this.selectedObjects; }
        }
    }
}
