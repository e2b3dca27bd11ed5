using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;

namespace Infragistics.Controls.Schedules.XamGanttDesign
{
    /// <summary>
    /// The ModelItem initializer to set the ViewModel to the Model control used in
    /// the dragged control.
    ///
    /// This ModelItem initializer replace ModelItem object created by default initializer.
    /// </summary>
    public class DefaultInitializerProjectControlBase : DefaultInitializer
    {
        /// <summary>
        /// Forwards only when the item carries an editing context; with a null context nothing is
        /// initialized.
        /// </summary>
        public override void InitializeDefaults(ModelItem item)
        {
            var context = item.Context;

            if (context != null)
            {
                InitializeDefaults(item, context);
            }
        }

        /// <summary>
        /// Each drop creates a fresh project item, so two controls dropped on the surface never
        /// share one project object.
        /// </summary>
        public override void InitializeDefaults(ModelItem item, EditingContext context)
        {
            // create itemProject object
            var itemProject = ModelFactory.CreateItem(context, MetadataStore.ProjectType);

            // Throws if the control type has no property named Project.
            item.Properties["Project"].SetValue(itemProject);
        }
    }
}
