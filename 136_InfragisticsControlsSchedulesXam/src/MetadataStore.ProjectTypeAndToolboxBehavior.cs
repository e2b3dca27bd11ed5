/*
 * Holds shared design-time metadata for the Gantt designer: the identifier for creating Project
 * model items and a reflected toolbox behavior type.
 */
using System;
using System.Linq;
using Infragistics.Windows.Design.PropertyFactories;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Design;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;

namespace Infragistics.Controls.Schedules.XamGanttDesign
{
    internal partial class MetadataStore : IProvideAttributeTable
    {
        /// <summary>
        /// Resolved once when the class loads; DefaultInitializerProjectControlBase creates its
        /// Project model item from it.
        /// </summary>
        internal static TypeIdentifier ProjectType
            = Windows.Design.DesignTimeUtilities.GetInfragisticsXamlType("Project");

        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0x00;
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = 0x01;
        private static byte _toolBoxBrowsableBehaviur_Disabled = 0x02;

        /// <summary>
        /// Looked up by name among the exported types of ToolboxBrowsableAttribute's assembly; null
        /// when no such type exists.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType
            = typeof (ToolboxBrowsableAttribute).Assembly.GetExportedTypes().
                    FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

        public MetadataStore()
        {
        }
    }

}
